' A storage unit is modelled as a control whose pixel width comes straight from the chosen width
' enum value, which is twice the nominal size, so 36 becomes 72 pixels. Height is always reported
' as the 16 option. Setting the door or surface choice stores it and repaints the control.
Partial Public Class ctlStorage
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region "    PROPERTIES AND FIELDS"

    Private Const StorageDepth As Integer = 15
    Private _width As StorageWidths = StorageWidths.SW_36
    Private _height As StorageHeights = StorageHeights.SH_16
    Private _door As DoorOptions
    Private _surface As SurfaceOption

    Public Enum StorageWidths
        SW_0 = 0
        ''' <summary>
        ''' The enum values double as pixel widths that StorageWidth assigns to the control.
        ''' </summary>
        SW_36 = 72
        SW_42 = 84
        SW_48 = 96
    End Enum

    Public Enum StorageHeights
        SH_0 = 0
        SH_16 = 32
    End Enum

    Public Enum DoorOptions
        Glass = 1
        Laminate = 2
        Veneer = 3
        NoneDoor = 0
    End Enum

    Public Enum SurfaceOption
        None_Surface = 0
        Laminate = 1
        Veneer = 2
    End Enum

    Public Property StorageWidth() As StorageWidths
        Get
            Return _width
        End Get
        Set(ByVal value As StorageWidths)
            _width = value
            ' The enum converts to its integer value, so SW_42 makes the control 84 pixels wide
            ' and SW_0 makes it zero wide.
            Me.Width = value
            Refresh()
        End Set
    End Property

    Public ReadOnly Property StorageHeight() As StorageHeights
        Get
            ' This property has no setter and reports SH_16 whatever else is set.
            Return StorageHeights.SH_16
        End Get
    End Property


    Public Property Door() As DoorOptions
        Get
            Return _door
        End Get
        Set(ByVal value As DoorOptions)
            _door = value
            ' Refresh repaints at once, so the new door choice shows immediately.
            refresh()
        End Set
    End Property

    Public Property Surface() As SurfaceOption
        Get
            Return _surface
        End Get
        Set(ByVal value As SurfaceOption)
            _surface = value
            refresh()
        End Set
    End Property
#End Region

End Class
