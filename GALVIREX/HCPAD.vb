''' <summary>
''' HCPanel
''' </summary>
''' <remarks></remarks>
Public Class HCPAD
    Inherits DragButton.PBDragButton

#Region "Class Constants, Variables"
    Public PriceLine As PBComm.cPriceLineInfoStructure.PriceLine
    Private Tile_Height As TileHeights
    Private Tile_Type As TileTypes
    ''' <summary>
    ''' Place type is stored apart from Tile_Type. The Place_Type property reads and writes only
    ''' this field, so changing it leaves alone the color, Tag, ACAD color and caption that the Type
    ''' setter derives.
    ''' </summary>
    Private Tile_PlaceType As TileTypes
    ''' <summary>
    ''' Backs Technology. Only the Type setter's fabric and green-fabric technology branches assign
    ''' it, and always to True. Every other branch leaves its value as it was.
    ''' </summary>
    Private Tile_PreConfigured_Tech As Boolean
    ''' <summary>
    ''' Backs Preconfigured. Every branch of the Type setter overwrites it.
    ''' </summary>
    Private Tile_PreSetLine As Boolean
    Private Tile_NeedLightBlock As Boolean
    ''' <summary>
    ''' The four display colors here and the four ACAD color strings below are plain stored values.
    ''' Nothing in this class derives one set from the other, so both must be assigned when a color
    ''' set changes.
    ''' </summary>
    Private Tile_Set1Color As System.Drawing.Color
    Private Tile_Set2Color As System.Drawing.Color
    Private Tile_Set3Color As System.Drawing.Color
    Private Tile_Set4Color As System.Drawing.Color
    Private Tile_Editcolor As Boolean
    Private Tile_Set1ACADColor As String
    Private Tile_Set2ACADColor As String
    Private Tile_Set3ACADColor As String
    Private Tile_Set4ACADColor As String
    Private Tile_Image As Image
#End Region

#Region "Class Property"
    Public Property EditPreconfiguredColor() As Boolean
        Get
            Return Tile_Editcolor
        End Get
        Set(ByVal value As Boolean)
            Tile_Editcolor = value
        End Set
    End Property
    Public Property Preconfigured() As Boolean
        Get
            Return Tile_PreSetLine
        End Get
        Set(ByVal value As Boolean)
            Tile_PreSetLine = value
        End Set
    End Property
    Public Property Set1Color() As System.Drawing.Color
        Get
            Return Tile_Set1Color
        End Get
        Set(ByVal value As System.Drawing.Color)
            Tile_Set1Color = value
        End Set
    End Property
    Public Property Set2Color() As System.Drawing.Color
        Get
            Return Tile_Set2Color
        End Get
        Set(ByVal value As System.Drawing.Color)
            Tile_Set2Color = value
        End Set
    End Property
    Public Property Set3Color() As System.Drawing.Color
        Get
            Return Tile_Set3Color
        End Get
        Set(ByVal value As System.Drawing.Color)
            Tile_Set3Color = value
        End Set
    End Property
    Public Property Set4Color() As System.Drawing.Color
        Get
            Return Tile_Set4Color
        End Get
        Set(ByVal value As System.Drawing.Color)
            Tile_Set4Color = value
        End Set
    End Property
    Public Property Set1ACADColor() As String
        Get
            Return Tile_Set1ACADColor
        End Get
        Set(ByVal value As String)
            Tile_Set1ACADColor = value
        End Set
    End Property
    Public Property Set2ACADColor() As String
        Get
            Return Tile_Set2ACADColor
        End Get
        Set(ByVal value As String)
            Tile_Set2ACADColor = value
        End Set
    End Property
    Public Property Set3ACADColor() As String
        Get
            Return Tile_Set3ACADColor
        End Get
        Set(ByVal value As String)
            Tile_Set3ACADColor = value
        End Set
    End Property
    Public Property Set4ACADColor() As String
        Get
            Return Tile_Set4ACADColor
        End Get
        Set(ByVal value As String)
            Tile_Set4ACADColor = value
        End Set
    End Property
    Public Property Technology() As Boolean
        Get
            Return Tile_PreConfigured_Tech
        End Get
        Set(ByVal value As Boolean)
            Tile_PreConfigured_Tech = value
        End Set
    End Property
    Public Property TileHeight() As TileHeights
        Get
            Return Tile_Height
        End Get
        Set(ByVal value As TileHeights)
            Tile_Height = value
            ' The control's Height takes the enum's integer value, so TileHeight = TH_16 gives
            ' Height 48. TileToFloor adds TileHeight to Top while TileAtBottom adds Height. The
            ' two agree only because this setter keeps them equal.
            Height = Tile_Height
        End Set
    End Property
    Public ReadOnly Property HeightSTR() As String
        Get
            Return ConvertTileHeight_TH_STR(Tile_Height)
        End Get
    End Property
    ''' <summary>
    ''' User can change button type under select mode and place mode
    ''' </summary>
    ''' 
    Public Property Place_Type() As TileTypes
        Get
            Place_Type = Tile_PlaceType
        End Get
        Set(ByVal value As TileTypes)
            Tile_PlaceType = value
        End Set
    End Property
    Public Property Type() As TileTypes
        Get
            Type = Tile_Type
        End Get
        Set(ByVal value As TileTypes)
            ' Each case sets ButtonColor, Tag and Preconfigured together. Tag is "Fabric" for the
            ' fabric and green-fabric types, their technology variants and the Pre_Set types, and
            ' empty for all others. Every TileTypes member has a case. An integer outside the enum
            ' matches none, so the previous color, Tag and Preconfigured stay while the lines
            ' after the Select still run.
            Select Case value
                Case TileTypes.None_PT
                    ButtonColor = cColor.tileColorNone
                    Me.Tag = ""
                    Preconfigured = False
                Case TileTypes.Fabric
                    ButtonColor = cColor.tileColorFabric
                    Me.Tag = "Fabric"
                    Preconfigured = False
                Case TileTypes.Technology_Fab_Dbl, _
                     TileTypes.Technology_Fab_L, _
                     TileTypes.Technology_Fab_R

                    ButtonColor = cColor.tileColorFabric
                    Me.Tag = "Fabric"
                    Preconfigured = False
                    ' Technology is raised here and in the green-fabric branch only. The slat,
                    ' wood and laminate technology variants share their base type's branch and do
                    ' not touch it.
                    Technology = True
                Case TileTypes.Fabric_Green
                    ButtonColor = HC_FABRICGREENCOLOR
                    Me.Tag = "Fabric"
                    Preconfigured = False
                Case TileTypes.Technology_FabGreen_Dbl, _
                     TileTypes.Technology_FabGreen_L, _
                     TileTypes.Technology_FabGreen_R

                    ButtonColor = HC_FABRICGREENCOLOR
                    Me.Tag = "Fabric"
                    Preconfigured = False
                    Technology = True
                Case TileTypes.Slat, _
                     TileTypes.Technology_Slat_Dbl, _
                     TileTypes.Technology_Slat_L, _
                     TileTypes.Technology_Slat_R, _
                     TileTypes.Steel

                    ButtonColor = cColor.tileColorSteel
                    Me.Tag = ""
                    Preconfigured = False
                Case TileTypes.Markerboard
                    ButtonColor = cColor.tileColorWhiteboard
                    Me.Tag = ""
                    Preconfigured = False
                Case TileTypes.Wood, _
                     TileTypes.Technology_Wood_Dbl, _
                     TileTypes.Technology_Wood_L, _
                     TileTypes.Technology_Wood_R

                    ButtonColor = cColor.tileColorWood
                    Me.Tag = ""
                    Preconfigured = False
                Case TileTypes.Special
                    ButtonColor = cColor.tileColorSpecial
                    Me.Tag = ""
                    Preconfigured = False
                ' Pre_Set_A and Pre_Set_B get the fabric color and Tag like the other presets but
                ' leave Preconfigured False. Pre_Set_Q, R, J, K and MatchedWoodSet set it True.
                Case TileTypes.Pre_Set_A
                    ButtonColor = cColor.tileColorFabric
                    Me.Tag = "Fabric"
                    Preconfigured = False
                Case TileTypes.Pre_Set_B
                    ButtonColor = cColor.tileColorFabric
                    Me.Tag = "Fabric"
                    Preconfigured = False
                Case TileTypes.Pre_Set_Q
                    ButtonColor = cColor.tileColorFabric
                    Me.Tag = "Fabric"
                    Preconfigured = True
                Case TileTypes.MatchedWoodSet
                    ButtonColor = cColor.tileColorWood
                    Me.Tag = ""
                    Preconfigured = True
                Case TileTypes.Pre_Set_R
                    ButtonColor = cColor.tileColorFabric
                    Me.Tag = "Fabric"
                    Preconfigured = True
                Case TileTypes.Pre_Set_J
                    ButtonColor = cColor.tileColorFabric
                    Me.Tag = "Fabric"
                    Preconfigured = True
                Case TileTypes.Pre_Set_K
                    ButtonColor = cColor.tileColorFabric
                    Me.Tag = "Fabric"
                    Preconfigured = True
                Case TileTypes.Laminate, _
                     TileTypes.Technology_Laminate_Dbl, _
                     TileTypes.Technology_Laminate_L, _
                     TileTypes.Technology_Laminate_R

                    ButtonColor = cColor.tileColorLaminate
                    Me.Tag = ""
                    Preconfigured = False
                Case TileTypes.Open
                    ButtonColor = cColor.tileColorOpen
                    Me.Tag = ""
                    Preconfigured = False
                Case TileTypes.Glass
                    ButtonColor = cColor.tileColorGlazed
                    Me.Tag = ""
                    Preconfigured = False
            End Select
            ' Tile_Type must be stored before the caption is rebuilt. TypeSTR reads this field, so
            ' assigning it after the next two lines would caption the tile with the previous type.
            Tile_Type = value
            ' The ACAD color is looked up from the ButtonColor just chosen by the Select. For an
            ' unmatched value it therefore follows the previous color.
            ACADColor = cColor.FindACAD_Color(ButtonColor)
            Caption = TypeSTR
        End Set
    End Property
    Public ReadOnly Property TypeSTR() As String
        Get
            Return ConvertTileType_TT_STR(Tile_Type)
        End Get
    End Property
#End Region


#Region "Constructor, Destructor"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' ImageLayout.None draws the background image at its own size from the top-left corner
        ' instead of stretching or tiling it.
        Me.BackgroundImageLayout = ImageLayout.None
        ' Going through the property rather than the field also sets Height to 48. Type is not
        ' assigned here, so Tile_Type starts as None_PT (0), but its color, Tag and Caption are
        ' not applied until the Type setter first runs.
        TileHeight = TileHeights.TH_16
    End Sub

    ''' <summary>
    ''' Each value is three times the number in its name (TH_8 = 24, TH_80 = 240). TileHeight
    ''' assigns it directly to the control's Height.
    ''' </summary>
    Public Enum TileHeights As Integer
        TH_0 = 1                                              ' Not zero to be used as error trap at times
        TH_8 = 24
        TH_16 = 48
        TH_24 = 72
        TH_32 = 96
        TH_40 = 120
        TH_48 = 144
        TH_56 = 168
        TH_64 = 192
        TH_72 = 216
        TH_80 = 240
    End Enum
    ''' <summary>
    ''' Values are implicit and run from 0 in declared order. Inserting or reordering a member
    ''' shifts the integer of every later member and changes what any stored integer maps to.
    ''' </summary>
    Public Enum TileTypes As Integer
        None_PT = 0
        Fabric
        Slat
        Markerboard
        Technology_Fab_Dbl
        Wood
        Special
        Pre_Set_A
        Pre_Set_B
        Pre_Set_Q
        Pre_Set_R
        Pre_Set_J
        Pre_Set_K
        Technology_Fab_L
        Technology_Fab_R
        Fabric_Green
        Technology_FabGreen_Dbl
        Technology_FabGreen_L
        Technology_FabGreen_R
        Technology_Wood_Dbl
        Technology_Wood_L
        Technology_Wood_R
        Technology_Slat_Dbl
        Technology_Slat_L
        Technology_Slat_R
        Laminate
        Technology_Laminate_Dbl
        Technology_Laminate_L
        Technology_Laminate_R
        Steel
        MatchedWoodSet
        Glass
        Open
    End Enum


#End Region


#Region "Class Events (Mouse Click, Mouse Down ...)"

    ' Normally, tooltip does not refresh instantly and window will not be refreshed.
    ' It does refresh only when the mouse move off and on the picImage window, also when the
    ' picImage window is getting focus (display calling other window first, then get back to the PanelBox window.
    ' This problem happened when Drag Button is set visible clr 4, because the findform (specific in PanelBoxForm for
    ' the finding form from existing window, and when calling window on the way) code, then the Tooltip
    ' did not reset to show the second form tile data.
    Private Sub picOption_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOption.MouseHover
        'Reset the tooltip:
        If (TileON_Counter > 0) Then
            ' The text is rebuilt from scratch on every hover. Header and rows both go through
            ' OptionsOnToolTip: first with 1 and the column titles, then with TileON_Counter for
            ' each option.
            ToolTip.ToolTipTitle = PartNumber
            Dim cComm As PBComm.cComm
            Dim i, ii As Integer
            Dim header As [String]
            Dim tipText As [String] = Nothing
            cComm = New PBComm.cComm()
            header = cComm.OptionsOnToolTip(1, "Option", "Description")
            header += "-----------------------------------------------------"
            tipText = sifData.PD + vbCr + vbCr
            tipText = tipText + header + vbCr

            ' Row counts come from this tile's slot in cTile, while names and descriptions come
            ' from sifData, both indexed from 1. With GTable_Counter 2, TileON_Level(1) = 3 and
            ' TileON_Level(2) = 1, four rows follow the header, read from ONs/ODs (1,1) to (1,3)
            ' and (2,1).
            For ii = 1 To cTile(Index).GTable_Counter
                For i = 1 To cTile(Index).TileON_Level(ii)
                    tipText += cComm.OptionsOnToolTip(TileON_Counter, sifData.ONs(ii, i), sifData.ODs(ii, i))
                Next i
            Next ii
            ' Setting the tip on sender, the control that raised the event, replaces whatever text
            ' it held before.
            ToolTip.SetToolTip(sender, tipText)

        Else
            ' With no options, the tip text is emptied rather than left holding earlier option
            ' text.
            ToolTip.SetToolTip(sender, "")
        End If
    End Sub

#End Region

End Class
