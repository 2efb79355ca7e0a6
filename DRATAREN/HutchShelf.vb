''' <summary>
''' Represents a hutch shelf as a transparent control stacked on stanchion kits. When placed, ZIP
''' gives its height as the top of the stanchion kit chosen by Level, read through the first base's
''' StanchionKitsIndex. The Placed and HutchWidth setters resize the control and repaint it, and the
''' Paint handler draws an outline, a shadowed fill or a text label, as the base top does but with
''' gold as the default colour.
''' </summary>
Public Class HutchShelf
    Inherits DRATAREN.Storage
    '---------------------------------------
    'Hutch Shelves have a depth of 18". 16" used for Depth
    'is currently used for NSP pricing

    Enum HutchshelfMaterial
        Laminate = 0
        Wood = 2
    End Enum
    Public Depth As String = "16"

    Public StanchionKitIndex As Integer = -1
    Public Level As Integer '1,2,3
    Private _Material As HutchshelfMaterial = HutchshelfMaterial.Wood
    Private _width As StorageWidth
    Private _height As Integer = 35
    Private _placed As Boolean

    ''' <summary>
    ''' Level 1, 2 or 3 picks the base's matching StanchionKitsIndex slot. The shelf sits at that
    ''' kit's ZIP plus its ActuallyHeight, e.g. a kit at 30 that is 12 tall gives 42. A placed shelf
    ''' with any other Level falls out of the Select and returns 0, the default for Double.
    ''' </summary>
    ReadOnly Property ZIP() As Double
        Get
            If Placed Then
                Dim index As Integer = FirstBaseIndex
                Select Case Level
                    Case 1
                        Return (DRATAREN.cStanchionKit(DRATAREN.cBase(index).StanchionKitsIndex(1)).ZIP) +
                               (DRATAREN.cStanchionKit(DRATAREN.cBase(index).StanchionKitsIndex(1)).ActuallyHeight)
                    Case 2
                        Return DRATAREN.cStanchionKit(DRATAREN.cBase(index).StanchionKitsIndex(2)).ZIP +
                               DRATAREN.cStanchionKit(DRATAREN.cBase(index).StanchionKitsIndex(2)).ActuallyHeight
                    Case 3
                        Return DRATAREN.cStanchionKit(DRATAREN.cBase(index).StanchionKitsIndex(3)).ZIP + DRATAREN.cStanchionKit(DRATAREN.cBase(index).StanchionKitsIndex(3)).ActuallyHeight
                End Select
            Else
                Return (0)
            End If
        End Get
    End Property
    ''' <summary>
    ''' The enum value is written straight into Width, so it is also the pixel width.
    ''' </summary>
    Property HutchWidth() As StorageWidth
        Get
            Return _width
        End Get
        Set(ByVal value As StorageWidth)
            _width = value
            Width = value
            Refresh()
        End Set
    End Property
    ''' <summary>
    ''' The placed height comes from mUperStorage.HutchShelfHeight, and the unplaced height is the
    ''' fixed 35 in _height. The repaint is needed because Paint chooses its branch from this flag.
    ''' </summary>
    Property Placed() As Boolean
        Get
            Return _placed
        End Get
        Set(ByVal value As Boolean)
            _placed = value
            If _placed Then
                Height = mUperStorage.HutchShelfHeight
            Else
                Height = _height
            End If
            Refresh()
        End Set
    End Property
    Property Material() As HutchshelfMaterial
        Get
            Return _Material
        End Get
        Set(ByVal value As HutchshelfMaterial)
            _Material = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the base top, the default placed colour here is Gold. Lime for selection and Cyan for
    ''' hover follow the same order, so hover wins.
    ''' </summary>
    Private Sub HutchShelf_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim G As Graphics = e.Graphics
        Dim rect As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim mStorage As StoragePaintComponents
        Dim pen1 As Pen
        Dim StorageHutchstring As String
        Dim rectf As RectangleF

        With Me
            If Placed Then
                If SetAtBack Then
                    pen1 = New Pen(Brushes.Black)
                    pen1.DashStyle = Drawing2D.DashStyle.Dash
                    G.DrawRectangle(pen1, 0, 0, .Width - 1, .Height - 1)
                    pen1.Dispose()
                Else
                    mStorage = StoragePaintComponents.Gold
                    If SelectCase Then
                        mStorage = StoragePaintComponents.Lime
                    End If
                    If MouseOnCase Then
                        mStorage = StoragePaintComponents.Cyan
                    End If
                    Me.FillPolygonShadow(G, New PointF(0, 0), New PointF(.Width, 0), New PointF(.Width, .Height), New PointF(0, .Height), mStorage)
                End If
            Else
                rectf = New RectangleF(5, 5, .Width - 4, .Height - 4)
                StorageHutchstring = "Hutch Shelf, " & ConvertStorageWidth_BW_str(HutchWidth) & "'' w"
                G.DrawString(StorageHutchstring, Me.Font, Brushes.Gold, rectf)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Height is set to the unplaced 35 before the width, and Placed starts False, so a new shelf
    ''' draws as a label until it is placed.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.SetStyle(ControlStyles.DoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor, True)
        Me.BackColor = Color.Transparent
        Me.Height = _height
        HutchWidth = StorageWidth.BW_24
        ActuallyHeight = 0.75
    End Sub
End Class
