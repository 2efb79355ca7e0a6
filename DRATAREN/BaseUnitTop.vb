''' <summary>
''' Represents a storage top as a transparent Windows Forms control that sits on a base unit.
''' Setting TopWidth or Placed resizes the control and repaints it. When placed, the Paint handler
''' draws either a dashed outline (set at back) or a shadowed fill whose colour follows selection
''' and hover; when not placed it draws a text label. ZIP reports a fixed vertical offset taken from
''' the height of the base at FirstBaseIndex, and only while Placed is True.
''' </summary>
Public Class BaseUnitTop
    Inherits DRATAREN.Storage
    '---------------------------------------
    'Base unit top will stick out of the base unit depth. To total depth of basetop cannot be determined yet at this point.
    'It is possible to use a eversize basetop, wall hutch storage, etc. The optimizer will decide what will fit best
    Enum StorageTopMaterial
        Laminate = 1
        Wood = 2
    End Enum

    Enum CoreOptions
        Standard = 1
        Green = 2
    End Enum
    Enum EdgebandOptions
        Steel = 1
        Wood = 2
    End Enum

    Public Enum RectangleStorageTop
        Laminate_Edgeband_Standard_Core = 1
        Laminate_Edgeband_Green_Core = 2
        Veneer_WoodEdgeband_Standard_Core = 3
        Veneer_WoodEdgeband_Green_Core = 4
        None = 0
    End Enum

    ''' <summary>
    ''' Holds four slots, each either -1 or a base index. The constructor resets every slot to -1
    ''' after the initializer has already done so.
    ''' </summary>
    Public spanBaseIndex() As Integer = {-1, -1, -1, -1} 'Indicates which bases this top spans. Only FB23-3P will use this for 2 adjacent half baseunits. Possible values are -1(no index found) or base index
    Public Depth As String = "18"

    Public hasStanchionKit As Boolean 'This is no longer in use
    'The Stanchion kit will be created (if needed) according to this information


    Private _width As StorageWidth
    Private _Material As BaseUnitTop.StorageTopMaterial = StorageTopMaterial.Laminate
    Private _core As CoreOptions = CoreOptions.Standard
    Private _edge As EdgebandOptions = EdgebandOptions.Steel
    Private _placed As Boolean
    Private _span As Integer = 0
    Private _Height As Integer = 30

    ''' <summary>
    ''' Backs the type property only; nothing else in this class reads it, so changing Material,
    ''' Core or Edgeband does not change it.
    ''' </summary>
    Private rectStorageTop As RectangleStorageTop = RectangleStorageTop.Laminate_Edgeband_Standard_Core

    Property type() As RectangleStorageTop
        Get
            Return rectStorageTop
        End Get
        Set(ByVal value As RectangleStorageTop)
            rectStorageTop = value
        End Set
    End Property
    ''' <summary>
    ''' Looks up the base at FirstBaseIndex and maps its BUHeight to an offset six units apart per
    ''' step, e.g. Two_High gives 27.82 and One_High 15.82. It returns 0 when the top is not placed,
    ''' and also when that base has a height outside the three cases, because the Select falls
    ''' through to the final Return.
    ''' </summary>
    ReadOnly Property ZIP() As Double
        Get
            If Placed Then
                Select Case mDeclare.cBase(FirstBaseIndex).BUHeight
                    Case cStorage.BaseUnitHeight.One_High
                        'First Base Unit will be used  
                        Return (15.82)
                    Case cStorage.BaseUnitHeight.One_One_Half_High
                        Return (21.82)
                    Case cStorage.BaseUnitHeight.Two_High
                        Return (27.82)
                End Select
            End If
            Return 0
        End Get
    End Property

    Property Span() As Integer
        Get
            Return _span
        End Get
        Set(ByVal value As Integer)
            _span = value
        End Set
    End Property

    Property Core() As CoreOptions
        Get
            Return _core
        End Get
        Set(ByVal value As CoreOptions)
            _core = value
        End Set
    End Property

    Property Edgeband() As EdgebandOptions
        Get
            Return _edge
        End Get
        Set(ByVal value As EdgebandOptions)
            _edge = value
        End Set
    End Property
    ''' <summary>
    ''' The setter stores the enum and also assigns it straight to the control's Width, so the
    ''' enum's numeric value is the on-screen width. It then repaints so the unplaced label shows
    ''' the new size.
    ''' </summary>
    Property TopWidth() As StorageWidth
        Get
            Return _width
        End Get
        Set(ByVal value As cStorage.StorageWidth)
            _width = value
            Width = value
            Refresh()
        End Set
    End Property
    ''' <summary>
    ''' Placed switches the control height between StorageTopHeight (placed) and the 30 kept in
    ''' _Height (unplaced). It then repaints, because the Paint handler picks its whole drawing
    ''' branch from this flag.
    ''' </summary>
    Property Placed() As Boolean
        Get
            Return _placed
        End Get
        Set(ByVal value As Boolean)
            _placed = value
            If _placed Then
                Height = StorageTopHeight
            Else
                Height = _Height
            End If
            Refresh()
        End Set
    End Property
    Property Material() As StorageTopMaterial
        Get
            Return _Material
        End Get
        Set(ByVal value As StorageTopMaterial)
            _Material = value
            If CInt(value) = StorageTopMaterial.Wood Then value = StorageTopMaterial.Laminate
        End Set
    End Property
    ''' <summary>
    ''' Colour precedence comes from the order of the checks: ForestGreen by default, Lime if
    ''' selected, and Cyan if the mouse is over it. A selected top under the mouse therefore draws
    ''' Cyan. SetAtBack overrides all of these with a dashed outline, which is inset by 1 pixel so
    ''' its right and bottom edges stay inside the control.
    ''' </summary>
    Private Sub BaseBunitTop_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim G As Graphics = e.Graphics
        Dim rect As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim mStorage As StoragePaintComponents
        Dim pen1 As Pen
        Dim rectf As RectangleF
        Dim StorageTopstring As String

        With Me
            If Placed Then
                If SetAtBack Then
                    pen1 = New Pen(Brushes.Black)
                    pen1.DashStyle = Drawing2D.DashStyle.Dash
                    G.DrawRectangle(pen1, 0, 0, .Width - 1, .Height - 1)
                    pen1.Dispose()
                Else
                    mStorage = StoragePaintComponents.ForestGreen
                    If SelectCase Then
                        mStorage = StoragePaintComponents.Lime
                    End If
                    If MouseOnCase Then
                        mStorage = StoragePaintComponents.Cyan
                    End If
                    Me.FillPolygonShadow(G, New PointF(0, 0), New PointF(.Width, 0), New PointF(.Width, .Height), New PointF(0, .Height), mStorage)
                End If
            Else
                ' The label box starts 5 pixels in from the top-left corner. The text is the
                ' converted width followed by two single quotes and "w".
                rectf = New RectangleF(5, 5, .Width - 4, .Height - 4)
                StorageTopstring = "Storage Top, " & ConvertStorageWidth_BW_str(TopWidth) & "'' w"
                G.DrawString(StorageTopstring, Me.Font, Brushes.Gold, rectf)
            End If
        End With
    End Sub
    ''' <summary>
    ''' TopWidth is assigned first, so Width is already 24-wide before Height is set to the unplaced
    ''' 30. Placed is left False, so the control starts in its label form.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        With Me
            .TopWidth = StorageWidth.BW_24
            .Height = _Height
            .BackColor = Color.Transparent
            .SetStyle(ControlStyles.DoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor, True)

        End With
        ActuallyHeight = 1.09
        For i = 0 To 3
            spanBaseIndex(i) = -1
        Next
    End Sub

End Class
