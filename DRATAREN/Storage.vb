''' <summary>
''' A Windows Forms user control that stands for one storage case in a layout, keeping its placement
''' and drawing state in public fields and properties. Setters that change its look call Invalidate
''' or Refresh so the control repaints, and Placeable also recolours the background to show whether
''' a drop spot is valid. Mouse and focus handlers set SelectCase and MouseOnCase, then repaint. The
''' drawing helpers work on a Graphics passed in by the caller.
''' </summary>
Public Class Storage
    Inherits System.Windows.Forms.UserControl

    Public XIP As Double
    Public YIP As Double = 0
    Public ActuallyHeight As Double
    Public SetAtBack As Boolean
    Public inTheMeddle As Boolean

    Public FirstBaseIndex As Integer = -1
    Public sifData As New PBComm.cSifDataStructure.SIFDataStructure
    Public GTable_Counter As Integer
    Public ON_Counter As Integer
    Public ON_Level() As Integer
    Public Options As String
    Public OptionDescriptions As String
    Public Complete As Boolean
    Public txtBrush As Brush = Brushes.Black
    Public OppositeIndex As Integer = -1

    Public ControlBoard As Integer = 1
    Public CaseSurface As Integer = 22
    Public CaseLeg As Integer = 22

    Public myLinearBrush As System.Drawing.Drawing2D.LinearGradientBrush

    Public BeforeShort As Boolean
    Public BeforeTall As Boolean
    Public AfterTall As Boolean

    Public Model As cStorage.PlanningModel = cStorage.PlanningModel.InLine

    Public SelectCase As Boolean = False
    Public MouseOnCase As Boolean = False

    ''' <summary>
    ''' Left and Top are set one after the other, so the control moves twice and raises two location
    ''' changes rather than one.
    ''' </summary>
    Public Sub MoveTo(ByVal left As Integer, ByVal top As Integer)
        Me.Left = left
        Me.Top = top
    End Sub

    Private _TopView As Boolean = False
    Public Property TopView() As Boolean
        Get
            Return _TopView
        End Get
        Set(ByVal Value As Boolean)
            _TopView = Value
            ' Only switching TopView on forces the 45-pixel height; setting it to False leaves
            ' Height as it is.
            If _TopView Then
                Me.Height = 45
            End If
        End Set
    End Property

    Private _Location As cStorage.StorageLocations = cStorage.StorageLocations.SideOne
    Public Property StorageLocation() As cStorage.StorageLocations
        Get
            Return _Location
        End Get
        Set(ByVal Value As cStorage.StorageLocations)
            _Location = Value
        End Set
    End Property

    Private _slidingDoor As cStorage.SlidingDoorProud = cStorage.SlidingDoorProud.Left
    Public Property Sliding() As cStorage.SlidingDoorProud
        Get
            Return _slidingDoor
        End Get
        Set(ByVal Value As cStorage.SlidingDoorProud)
            _slidingDoor = Value
            ' Invalidate only queues a repaint, whereas IsLastCase and FacingFront call Refresh,
            ' which repaints at once.
            Me.Invalidate()
        End Set
    End Property

    Private _placed As Boolean
    Public Property Placed() As Boolean
        Get
            Return _placed
        End Get
        Set(ByVal Value As Boolean)
            _placed = Value
            ' Unplacing a case turns it back to face front, and that also repaints through the
            ' FacingFront setter.
            If Not Value Then
                FacingFront = True
            End If
        End Set
    End Property

    Private _isLastCase As Boolean
    Public Property IsLastCase() As Boolean
        Get
            Return _isLastCase
        End Get
        Set(ByVal Value As Boolean)
            _isLastCase = Value
            Refresh()
        End Set
    End Property

    Private _isFirsttCase As Boolean

    Private _fullUnit As Boolean
    Private _index As Integer
    <System.ComponentModel.Browsable(False)> Public Property Index() As Integer
        Get
            ' Assigning to the property name sets the value the getter returns.
            Index = _index
        End Get
        Set(ByVal Value As Integer)
            _index = Value
        End Set
    End Property

    Private _placeable As cStorage.PlaceMent = cStorage.PlaceMent.Default_Place
    <System.ComponentModel.Browsable(False)> Public Property Placeable() As cStorage.PlaceMent
        Get
            Placeable = _placeable
        End Get
        Set(ByVal Value As cStorage.PlaceMent)
            _placeable = Value
            ' Ok_Place gives light green and NotOk_Place crimson; any other value gives
            ' Transparent, which works only because the constructor enables
            ' SupportsTransparentBackColor.
            If Value = cStorage.PlaceMent.Ok_Place Then
                BackColor = System.Drawing.Color.LightGreen
            ElseIf Value = cStorage.PlaceMent.NotOk_Place Then
                BackColor = System.Drawing.Color.Crimson
            Else
                Me.BackColor = System.Drawing.Color.Transparent
            End If
            Me.Invalidate()
        End Set
    End Property
    Private _partnumber As String
    <System.ComponentModel.Browsable(False)> Public Property Partnumber() As String
        Get
            Partnumber = _partnumber
        End Get
        Set(ByVal Value As String)
            _partnumber = Value
        End Set
    End Property

    Private _facing As Boolean = True
    Public Property FacingFront() As Boolean
        Get
            Return _facing
        End Get
        Set(ByVal Value As Boolean)
            _facing = Value
            Refresh()
        End Set
    End Property

    ''' <summary>
    ''' Unlisted members count up from DarkGray at 0 to Lime at 9, but Cyan is pinned to 11, so 10
    ''' matches no member and stored or cast numbers must use 11 for Cyan.
    ''' </summary>
    Public Enum StoragePaintComponents
        DarkGray
        DimGray
        LightSlateGray
        ForestGreen
        Gray
        Gold
        Open
        KitFront
        KitBack
        Lime
        Cyan = 11
    End Enum
    ''' <summary>
    ''' Maps S to a stock brush, fills the four-point polygon, then outlines it in black; Open and
    ''' KitBack share LightSteelBlue, and KitFront looks the same as LightSlateGray.
    ''' </summary>
    Public Sub FillPolygonShadow(ByVal g As Graphics, ByVal point1 As PointF, ByVal point2 As PointF, ByVal point3 As PointF, ByVal point4 As PointF, ByVal S As Storage.StoragePaintComponents)
        Dim br1 As Brush = Nothing
        Select Case S
            Case StoragePaintComponents.LightSlateGray
                br1 = Brushes.LightSlateGray
            Case StoragePaintComponents.DarkGray
                br1 = Brushes.DarkGray
            Case StoragePaintComponents.Gray
                br1 = Brushes.Gray
            Case StoragePaintComponents.DimGray
                br1 = Brushes.DimGray
            Case StoragePaintComponents.ForestGreen
                br1 = Brushes.ForestGreen
            Case StoragePaintComponents.Gold
                br1 = Brushes.Gold
            Case StoragePaintComponents.Open
                br1 = Brushes.LightSteelBlue
            Case StoragePaintComponents.Lime
                br1 = Brushes.Lime
            Case StoragePaintComponents.Cyan
                br1 = Brushes.Cyan
            Case StoragePaintComponents.KitBack
                br1 = Brushes.LightSteelBlue
            Case StoragePaintComponents.KitFront
                br1 = Brushes.LightSlateGray
        End Select


        ' An S outside the listed members leaves br1 as Nothing, and FillPolygon then throws.
        g.FillPolygon(br1, New PointF() {point1, point2, point3, point4})
        g.DrawPolygon(Pens.Black, New PointF() {point1, point2, point3, point4})
    End Sub

    ''' <summary>
    ''' Draws the lock mark only when lockoption is not None, placed up from the bottom edge by
    ''' latHeight.
    ''' </summary>
    Public Sub DrawLocker(ByVal g As Graphics, ByVal x As Integer, ByVal latHeight As Integer, ByVal lockoption As cStorage.LockOptions)
        With Me
            If lockoption <> cStorage.LockOptions.None Then
                ' For example, Height 100 and latHeight 20 give y = 100 - 10 - 20 + 2 = 72.
                Dim y As Integer = .Height - 10 - latHeight + 2
                g.DrawEllipse(Pens.Gold, New Rectangle(x, y, 5, 5))
                ' The second circle is shifted one pixel in and one smaller, which thickens the
                ' ring.
                g.DrawEllipse(Pens.Gold, New Rectangle(x + 1, y + 1, 4, 4))
            End If
        End With
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        SetStyle(ControlStyles.SupportsTransparentBackColor Or
          ControlStyles.AllPaintingInWmPaint Or
          ControlStyles.DoubleBuffer Or
          ControlStyles.UserPaint, True)
        Me.BackColor = System.Drawing.Color.Transparent
    End Sub

#Region "Selected"
    ''' <summary>
    ''' The 6-pixel pen is centred on the rectangle edge, so about half of it falls outside and is
    ''' clipped; Width - 1 and Height - 1 keep the right and bottom edges visible.
    ''' </summary>
    Public Sub OnSelected(ByVal g As Graphics) 'After State
        Dim pn1 As New Pen(Brushes.Lime, 6)
        g.DrawRectangle(pn1, 0, 0, Me.Width - 1, Me.Height - 1)
        ' This pen is created here, so it is disposed here, unlike the stock brushes.
        pn1.Dispose()

    End Sub
    ''' <summary>
    ''' Draws the same frame as OnSelected, but in cyan.
    ''' </summary>
    Public Sub OnCase(ByVal g As Graphics) 'After State
        Dim pn1 As New Pen(Brushes.Cyan, 6)
        g.DrawRectangle(pn1, 0, 0, Me.Width - 1, Me.Height - 1)
        pn1.Dispose()

    End Sub
    Public pn2 As New Pen(Brushes.Black, 2)
    ''' <summary>
    ''' The bold arrows that show which way a sliding door runs.
    ''' </summary>
    Protected Shared ReadOnly ArrowFont As New Font("Arial", 10, FontStyle.Bold)
    Private Sub Storage_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        ' Losing focus drops the selection and repaints.
        SelectCase = False
        Refresh()
    End Sub

    Private Sub Storage_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        SelectCase = True
        ' A click clears the hover flag, so the control is not left both selected and hovered.
        MouseOnCase = False
        Refresh()
    End Sub
    Private Sub Storage_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseHover
        ' MouseHover fires after the pointer rests on the control, not as soon as it enters.
        MouseOnCase = True
        Refresh()
    End Sub
    Private Sub Storage_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        MouseOnCase = False
        Refresh()
    End Sub

#End Region

End Class
