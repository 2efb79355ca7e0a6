' Draws one case of a layout as a custom-painted control and holds the per-case settings that
' other code reads and writes. Most properties simply store a backing field and are hidden from
' the designer. A few setters cascade rules: VerticalType and HorizontalType adjust power
' locations, flip-top and accent light depending on PatternType, and Type, CaseWidth and
' CaseHeight recompute the control's pixel size from enum values and depth constants. CaseDepth
' writes shared depth values into modPublicVar and should be set before the size setters, which
' read case_Depth. OnPaint turns width, height, depth, case type, materials, flip-top and power
' settings into filled polygons and outlines through the private Fill and Draw helpers.
Imports System.ComponentModel

''' <summary>
''' The image, visibility and location setters write straight into the picPower_* picture boxes, so
''' they need the control's child components to exist before they are called; every other setter
''' only touches fields, modPublicVar or the control's own size.
''' </summary>
Public Class ctlFileCase
    Public VT_IPX As Integer
    Public LVT_IPX As Integer
    Public Sub_IPX As Integer
    Public SuspendedShelfStyle_side1 As String
    Public SuspendedShelfStyle_side2 As String

    'Vertical Case
    Enum CaseTypes
        ''' <summary>
        ''' FullCase paints both legs and widens the control by the depth constant plus 13 pixels.
        ''' ReturnCase paints only the right leg and adds 6 pixels.
        ''' </summary>
        FullCase = 1
        ReturnCase = 2
        ''' <summary>
        ''' NoneCase is the zero value, so it is what an unassigned CaseTypes holds; the Type and
        ''' CaseWidth setters leave Width unchanged for it, and OnPaint draws it through the same
        ''' one-leg branch as ReturnCase.
        ''' </summary>
        NoneCase = 0
    End Enum
    ''' <summary>
    ''' The underlying values of Case_Height and Case_Width are used directly as pixel counts in the
    ''' size setters and in OnPaint. Field initializers do not run the setters, so Width and Height
    ''' keep their designer size until a setter is called.
    ''' </summary>
    Private Case_Height As clsPatterns.CaseHeights = clsPatterns.CaseHeights.CH_30
    Private Case_Width As clsPatterns.CaseWidths = clsPatterns.CaseWidths.CW_48
    ''' <summary>
    ''' Read by OnPaint to choose between the two-leg and one-leg drawing, and by the Type and
    ''' CaseWidth setters to choose the width formula.
    ''' </summary>
    Private case_Type As CaseTypes = CaseTypes.FullCase
    Private case_Placed As Boolean = False
    Private case_Error As Boolean
    Private case_ErrorMsg As String
    'Horizontal
    Private case_Location As Integer
    Private case_Index As Integer
    ''' <summary>
    ''' Initialised to DP_22 without going through CaseDepth, so modPublicVar.Depth and
    ''' TopSurfaceDepth are not updated until CaseDepth is assigned explicitly.
    ''' </summary>
    Private case_Depth As clsPatterns.Depth = clsPatterns.Depth.DP_22
    ''' <summary>
    ''' When True, OnPaint fills the top from x = 0 and stops the top border d2 pixels short of the
    ''' right edge. When False, the top starts at x = 7, an extra four-point patch at the right end
    ''' is filled with TriangleBrush, and the border runs d2 pixels further right.
    ''' </summary>
    Private case_isLastCase As Boolean = True
    Private case_groupName As String
    ''' <summary>
    ''' Index fields default to -1, so their initial state differs from an index of 0 that a caller
    ''' may assign; this class only stores them.
    ''' </summary>
    Private case_SizeLabelIndex As Integer = -1
    Private case_GroupLabelIndex As Integer = -1
    'File Enclosure
    Private case_powerLabelIndex As Integer = -1
    Private case_AccessDoorIndex As Integer = -1
    ''' <summary>
    ''' Exposed as HorizontalPower. OnPaint decides about power drawing from _verticalPower and the
    ''' two vertical location fields instead.
    ''' </summary>
    Private case_Power As clsPatterns.PowerOptions = clsPatterns.PowerOptions.NonePowered
    ''' <summary>
    ''' Neither location has an initializer, so both start at the enum's zero value until
    ''' VerticalType, HorizontalType or their own setters change them.
    ''' </summary>
    Private case_VerticalPowerLocation As clsPatterns.PowerVerticalLocations
    Private case_LeftVerticalPowerLocation As clsPatterns.PowerVerticalLocations
    ''' <summary>
    ''' Set to VT_None by the initializer, which bypasses the location reset that the VerticalType
    ''' setter performs for File Enclosure patterns.
    ''' </summary>
    Private case_Vertical As clsPatterns.VerticalTypes = clsPatterns.VerticalTypes.VT_None
    Private case_leftVertical As Boolean
    ''' <summary>
    ''' None_FTU suppresses the flip-top outlines in OnPaint. FTU_1 draws one outline for widths up
    ''' to 240 and two beyond that, and FTU_2 draws two and four respectively.
    ''' </summary>
    Private case_FTU As clsPatterns.FlipTopLocation
    Private case_DrawerPlaced As Boolean
    Private case_DrawerIndex1 As Integer = -1
    Private case_DrawerIndex2 As Integer = -1
    Private case_FEBacker As clsFileEnclosure.Backers = clsFileEnclosure.Backers.None
    'Workwall
    Private case_AccentLight As clsWorkwall.AccentLights = clsWorkwall.AccentLights.None_Light
    Private _ShelfHeightSide1 As Integer
    Private _ShelfHeightSide2 As Integer
    Private _shelfCount As Integer
    Private _suspendShelfSide1 As Integer
    Private _suspendShelfSide2 As Integer
    Private _shelfTop As String
    Private case_ShelfPlaced As Boolean
    ''' <summary>
    ''' Gates the whole power section at the end of OnPaint: while it is NonePowered, neither
    ''' vertical power location is looked at, whatever its value.
    ''' </summary>
    Private _verticalPower As clsPatterns.PowerOptions
    Private _leftVerticalPower As clsPatterns.PowerOptions
    Private case_ReferenceTop As Boolean = True
    ''' <summary>
    ''' DrawBackBottomPanel draws only when this is Shell or Horizontal, so with the NoneSubType
    ''' default no back bottom panel appears.
    ''' </summary>
    Private case_subType As clsPatterns.HorizontalTypes = clsPatterns.HorizontalTypes.NoneSubType
    Private case_subtype_partnumber As String
    Private case_vt_partnumber As String
    ''' <summary>
    ''' With the None default, DrawWorkwallBacker draws nothing. Once a backer is chosen, the WBK_24
    ''' width default gives three divider lines.
    ''' </summary>
    Private case_WWBacker As clsWorkwall.WorkwallBackers = clsWorkwall.WorkwallBackers.None
    Private case_WWBackerWidth As clsWorkwall.WorkwallBackerWidths = clsWorkwall.WorkwallBackerWidths.WBK_24
    ''' <summary>
    ''' These materials pick fill colours in FillPolygonShadow. Only Veneer and Laminate have a
    ''' colour, so any other value leaves the matching polygons unfilled.
    ''' </summary>
    Private _leftLegMaterial As clsPatterns.Material = clsPatterns.Material.Veneer
    Private _rightLegMaterial As clsPatterns.Material = clsPatterns.Material.Veneer
    Private _rightLegMaterialSaved As clsPatterns.Material = clsPatterns.Material.Veneer
    Private _topSurfaceMaterial As clsPatterns.Material = clsPatterns.Material.Veneer
    ''' <summary>
    ''' Defaults to Sienna, the same brush FillPolygonShadow uses for a veneer top surface, so the
    ''' end patch of a non-last case matches a veneer top unless a caller replaces the brush.
    ''' </summary>
    Private _triangleBrush As Brush = Brushes.Sienna
    ''' <summary>
    ''' Each image, visibility and location field mirrors one picPower_* picture box. The setters
    ''' write both, and the getters return the field rather than reading the picture box back.
    ''' </summary>
    Private case_PowerFront_RL_Image As Image
    Private case_PowerBack_RL_Image As Image
    Private case_PowerFront_LL_Image As Image
    Private case_PowerBack_LL_Image As Image
    Private case_PowerBack_RL_Visible As Boolean
    Private case_PowerBack_LL_Visible As Boolean
    Private case_PowerFront_RL_Visible As Boolean
    Private case_PowerFront_LL_Visible As Boolean
    Private case_PowerBack_RL_Location As Point
    Private case_PowerBack_LL_Location As Point
    Private case_PowerFront_RL_Location As Point
    Private case_PowerFront_LL_Location As Point

    ''' <summary>
    ''' Browsable(False) keeps this and the other plain accessors out of the designer's property
    ''' grid.
    ''' </summary>
    <Browsable(False)> _
    Public Property TopShelf() As String
        Get
            Return _shelfTop
        End Get
        Set(ByVal value As String)
            _shelfTop = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property AccentLight() As clsWorkwall.AccentLights
        Get
            Return case_AccentLight
        End Get
        Set(ByVal value As clsWorkwall.AccentLights)
            case_AccentLight = value
        End Set
    End Property

    ''' <summary>
    ''' Suspended shelf rows and heights per side, together with the shelf count and top shelf, are
    ''' plain storage; nothing in this control reads them for drawing.
    ''' </summary>
    <Browsable(False)> _
    Public Property SuspendedShelfRows_Side1() As Integer
        Get
            Return _suspendShelfSide1
        End Get
        Set(ByVal value As Integer)
            _suspendShelfSide1 = value
        End Set
    End Property

    <Browsable(False)> _
    Public Property SuspendedShelfRows_Side2() As Integer
        Get
            Return _suspendShelfSide2
        End Get
        Set(ByVal value As Integer)
            _suspendShelfSide2 = value
        End Set
    End Property

    <Browsable(False)> _
    Public Property ShelfCounts() As Integer
        Get
            Return _shelfCount
        End Get
        Set(ByVal value As Integer)
            _shelfCount = value
        End Set
    End Property

    <Browsable(False)> _
    Public Property SuspendedShelfHeightSide1() As Integer
        Get
            Return _ShelfHeightSide1
        End Get
        Set(ByVal value As Integer)
            _ShelfHeightSide1 = value
        End Set
    End Property

    <Browsable(False)> _
    Public Property SuspendedShelfHeightSide2() As Integer
        Get
            Return _ShelfHeightSide2
        End Get
        Set(ByVal value As Integer)
            _ShelfHeightSide2 = value
        End Set
    End Property

    ''' <summary>
    ''' Changing the backer or its width does not call Invalidate, so the new backer shows only on
    ''' the next repaint.
    ''' </summary>
    <Browsable(False)> _
    Public Property WWBacker() As clsWorkwall.WorkwallBackers
        Get
            Return case_WWBacker
        End Get
        Set(ByVal value As clsWorkwall.WorkwallBackers)
            case_WWBacker = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property WWBackerWidth() As clsWorkwall.WorkwallBackerWidths
        Get
            Return case_WWBackerWidth
        End Get
        Set(ByVal value As clsWorkwall.WorkwallBackerWidths)
            case_WWBackerWidth = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property ShelfPlaced() As Boolean
        Get
            Return case_ShelfPlaced
        End Get
        Set(ByVal value As Boolean)
            case_ShelfPlaced = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property DrawerPlaced() As Boolean
        Get
            Return case_DrawerPlaced
        End Get
        Set(ByVal value As Boolean)
            case_DrawerPlaced = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property DrawerIndex1() As Integer
        Get
            Return case_DrawerIndex1
        End Get
        Set(ByVal value As Integer)
            case_DrawerIndex1 = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property DrawerIndex2() As Integer
        Get
            Return case_DrawerIndex2
        End Get
        Set(ByVal value As Integer)
            case_DrawerIndex2 = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property FEBacker() As clsFileEnclosure.Backers
        Get
            Return case_FEBacker
        End Get
        Set(ByVal value As clsFileEnclosure.Backers)
            case_FEBacker = value
        End Set
    End Property
    ''' <summary>
    ''' The brush is used as given and is never disposed here, so the caller keeps ownership of it.
    ''' </summary>
    <Browsable(False)> _
    Public Property TriangleBrush() As Brush
        Get
            Return _triangleBrush
        End Get
        Set(ByVal value As Brush)
            _triangleBrush = value
        End Set
    End Property
    ''' <summary>
    ''' The material setters store the value without invalidating, so a repaint is needed before new
    ''' colours appear.
    ''' </summary>
    <Browsable(False)> _
    Public Property LeftLegMaterial() As clsPatterns.Material
        Get
            Return _leftLegMaterial
        End Get
        Set(ByVal value As clsPatterns.Material)
            _leftLegMaterial = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property RightLegMaterial() As clsPatterns.Material
        Get
            Return _rightLegMaterial
        End Get
        Set(ByVal value As clsPatterns.Material)
            _rightLegMaterial = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property RightLegMaterialSaved() As clsPatterns.Material
        Get
            Return _rightLegMaterialSaved
        End Get
        Set(ByVal value As clsPatterns.Material)
            _rightLegMaterialSaved = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property TopSurfaceMaterial() As clsPatterns.Material
        Get
            Return _topSurfaceMaterial
        End Get
        Set(ByVal value As clsPatterns.Material)
            _topSurfaceMaterial = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property ErrorMsg() As String
        Get
            Return case_ErrorMsg
        End Get
        Set(ByVal value As String)
            case_ErrorMsg = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property LeftVerticalPower() As clsPatterns.PowerOptions
        Get
            Return _leftVerticalPower
        End Get
        Set(ByVal value As clsPatterns.PowerOptions)
            _leftVerticalPower = value
        End Set
    End Property
    ''' <summary>
    ''' Writes _verticalPower. Any value other than NonePowered lets OnPaint work through both
    ''' vertical power locations.
    ''' </summary>
    <Browsable(False)> _
    Public Property VerticalPower() As clsPatterns.PowerOptions
        Get
            Return _verticalPower
        End Get
        Set(ByVal value As clsPatterns.PowerOptions)
            _verticalPower = value
        End Set
    End Property
    ''' <summary>
    ''' A plain store; the HorizontalType setter writes through this property to reduce or clear the
    ''' flip-top.
    ''' </summary>
    <Browsable(False)> _
    Public Property FTU() As clsPatterns.FlipTopLocation
        Get
            Return case_FTU
        End Get
        Set(ByVal value As clsPatterns.FlipTopLocation)
            case_FTU = value
        End Set
    End Property
    ''' <summary>
    ''' The VerticalType setter reads this for File Enclosure patterns. To have the left power
    ''' location follow it, set this before VerticalType.
    ''' </summary>
    <Browsable(False)> _
    Public Property LeftVertical() As Boolean
        Get
            Return case_leftVertical
        End Get
        Set(ByVal value As Boolean)
            case_leftVertical = value
        End Set
    End Property
    ''' <summary>
    ''' Besides storing the type, the setter reconciles both power locations, but only for File
    ''' Enclosure patterns; for other patterns it just stores the value.
    ''' </summary>
    <Browsable(False)> _
    Public Property VerticalType() As clsPatterns.VerticalTypes
        Get
            Return case_Vertical
        End Get
        Set(ByVal value As clsPatterns.VerticalTypes)
            ' The field is updated first so that the Select below sees the new type.
            case_Vertical = value
            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                ' A left vertical turns any left location other than NoneAccess into AccessDoor
                ' and keeps NoneAccess as it is; without a left vertical, the left location is
                ' cleared.
                If LeftVertical Then
                    If LeftVerticalPowerLocation <> clsPatterns.PowerVerticalLocations.NoneAccess Then LeftVerticalPowerLocation = _
                        clsPatterns.PowerVerticalLocations.AccessDoor
                Else
                    LeftVerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
                End If
                ' VT_Center and VT_Right keep the right-hand location only when it is AccessDoor
                ' and otherwise clear it. VT_None clears both locations. Any other vertical type
                ' leaves the right-hand location untouched.
                Select Case case_Vertical
                    Case clsPatterns.VerticalTypes.VT_Center
                        If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                            If (VerticalPowerLocation <> clsPatterns.PowerVerticalLocations.AccessDoor) Then VerticalPowerLocation = _
                                clsPatterns.PowerVerticalLocations.NoneAccess
                        End If
                    Case clsPatterns.VerticalTypes.VT_Right
                        If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                            If (VerticalPowerLocation <> clsPatterns.PowerVerticalLocations.AccessDoor) Then VerticalPowerLocation = _
                                clsPatterns.PowerVerticalLocations.NoneAccess
                        End If
                    ' This runs after the left-vertical step, so for VT_None the left location
                    ' ends as NoneAccess even when LeftVertical is True.
                    Case clsPatterns.VerticalTypes.VT_None
                        VerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
                        LeftVerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
                End Select
            End If
        End Set
    End Property
    <Browsable(False)> _
    Public Property VerticalPartnumber() As String
        Get
            Return case_vt_partnumber
        End Get
        Set(ByVal value As String)
            case_vt_partnumber = value
        End Set
    End Property

    <Browsable(False)> _
    Public Property HorizontalTypePartnumber() As String
        Get
            Return case_subtype_partnumber
        End Get
        Set(ByVal value As String)
            case_subtype_partnumber = value
        End Set
    End Property
    ''' <summary>
    ''' The setter stores the subtype and then adjusts the flip-top, accent light or power locations
    ''' according to PatternType; patterns other than File Enclosure and Workwall only store it.
    ''' </summary>
    <Browsable(False)> _
    Public Property HorizontalType() As clsPatterns.HorizontalTypes
        Get
            Return case_subType
        End Get
        Set(ByVal value As clsPatterns.HorizontalTypes)
            ' Stored before the cascade, so DrawBackBottomPanel sees the new subtype on the next
            ' paint.
            case_subType = value
            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                ' In File Enclosure patterns, Horizontal changes nothing. Each reference subtype
                ' reduces any flip-top other than None_FTU to FTU_1, so FTU_2 becomes FTU_1 and
                ' None_FTU stays. Shell clears both vertical power locations.
                Select Case case_subType
                    Case clsPatterns.HorizontalTypes.Horizontal
                    Case clsPatterns.HorizontalTypes.ReferenceReturn_L
                        If Not case_FTU = clsPatterns.FlipTopLocation.None_FTU Then FTU = clsPatterns.FlipTopLocation.FTU_1
                    Case clsPatterns.HorizontalTypes.ReferenceReturn_R
                        If Not case_FTU = clsPatterns.FlipTopLocation.None_FTU Then FTU = clsPatterns.FlipTopLocation.FTU_1
                    Case clsPatterns.HorizontalTypes.ReferenceTop
                        If Not case_FTU = clsPatterns.FlipTopLocation.None_FTU Then FTU = clsPatterns.FlipTopLocation.FTU_1
                    Case clsPatterns.HorizontalTypes.Shell
                        VerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
                        LeftVerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
                End Select
            ElseIf PatternType = clsPatterns.PatternTypes.Workwall Then
                ' In Workwall patterns, Horizontal, Portals and Shell remove the flip-top. The
                ' three reference subtypes keep the current flip-top and switch the accent light
                ' off. Subtypes not listed change nothing.
                Select Case case_subType
                    Case clsPatterns.HorizontalTypes.Horizontal
                        FTU = clsPatterns.FlipTopLocation.None_FTU
                    Case clsPatterns.HorizontalTypes.Portals
                        FTU = clsPatterns.FlipTopLocation.None_FTU
                    Case clsPatterns.HorizontalTypes.ReferenceReturn_L
                        ' Writes the current value back through the property, so the flip-top
                        ' stays as it was.
                        FTU = case_FTU
                        AccentLight = clsWorkwall.AccentLights.None_Light
                    Case clsPatterns.HorizontalTypes.ReferenceReturn_R
                        FTU = case_FTU
                        AccentLight = clsWorkwall.AccentLights.None_Light
                    Case clsPatterns.HorizontalTypes.ReferenceTop
                        FTU = case_FTU
                        AccentLight = clsWorkwall.AccentLights.None_Light
                    Case clsPatterns.HorizontalTypes.Shell
                        FTU = clsPatterns.FlipTopLocation.None_FTU
                        ' Shell turns any accent light other than None_Light into Accent_Light;
                        ' None_Light is left as it is.
                        If case_AccentLight <> clsWorkwall.AccentLights.None_Light Then AccentLight = clsWorkwall.AccentLights.Accent_Light
                End Select
            End If
        End Set
    End Property
    <Browsable(False)> _
    Public Property CaseError() As Boolean
        Get
            Return case_Error
        End Get
        Set(ByVal value As Boolean)
            case_Error = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property HorizontalPower() As clsPatterns.PowerOptions
        Get
            Return case_Power
        End Get
        Set(ByVal value As clsPatterns.PowerOptions)
            case_Power = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property LeftVerticalPowerLocation() As clsPatterns.PowerVerticalLocations
        Get
            Return case_LeftVerticalPowerLocation
        End Get
        Set(ByVal value As clsPatterns.PowerVerticalLocations)
            case_LeftVerticalPowerLocation = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property VerticalPowerLocation() As clsPatterns.PowerVerticalLocations
        Get
            Return case_VerticalPowerLocation
        End Get
        Set(ByVal value As clsPatterns.PowerVerticalLocations)
            case_VerticalPowerLocation = value
        End Set
    End Property
    ''' <summary>
    ''' The image is assigned by reference to both the field and the picture box. The setter does
    ''' not dispose the image it replaces.
    ''' </summary>
    <Browsable(False)> _
    Public Property PowerFront_RL_Image() As Image
        Get
            Return case_PowerFront_RL_Image
        End Get
        Set(ByVal value As Image)
            case_PowerFront_RL_Image = value
            picPower_Front_RL.Image = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property PowerFront_LL_Image() As Image
        Get
            Return case_PowerFront_LL_Image
        End Get
        Set(ByVal value As Image)
            case_PowerFront_LL_Image = value
            picPower_Front_LL.Image = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property PowerBack_RL_Image() As Image
        Get
            Return case_PowerBack_RL_Image
        End Get
        Set(ByVal value As Image)
            case_PowerBack_RL_Image = value
            picPower_Back_RL.Image = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property PowerBack_LL_Image() As Image
        Get
            Return case_PowerBack_LL_Image
        End Get
        Set(ByVal value As Image)
            case_PowerBack_LL_Image = value
            picPower_Back_LL.Image = value
        End Set
    End Property

    ''' <summary>
    ''' The field keeps the requested value. The picture box's own Visible getter reports False
    ''' while its parent is hidden, so this getter and the picture box can disagree.
    ''' </summary>
    <Browsable(False)> _
    Public Property PowerFront_RL_Visible() As Boolean
        Get
            Return case_PowerFront_RL_Visible
        End Get
        Set(ByVal value As Boolean)
            case_PowerFront_RL_Visible = value
            picPower_Front_RL.Visible = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property PowerFront_LL_Visible() As Boolean
        Get
            Return case_PowerFront_LL_Visible
        End Get
        Set(ByVal value As Boolean)
            case_PowerFront_LL_Visible = value
            picPower_Front_LL.Visible = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property PowerBack_LL_Visible() As Boolean
        Get
            Return case_PowerBack_LL_Visible
        End Get
        Set(ByVal value As Boolean)
            case_PowerBack_LL_Visible = value
            picPower_Back_LL.Visible = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property PowerBack_RL_Visible() As Boolean
        Get
            Return case_PowerBack_RL_Visible
        End Get
        Set(ByVal value As Boolean)
            case_PowerBack_RL_Visible = value
            picPower_Back_RL.Visible = value
        End Set
    End Property
    ''' <summary>
    ''' A new Point with the same coordinates goes to the picture box. Point is a structure, so
    ''' later changes to the caller's variable do not move the picture box.
    ''' </summary>
    <Browsable(False)> _
    Public Property PowerBack_RL_Location() As Point
        Get
            Return case_PowerBack_RL_Location
        End Get
        Set(ByVal value As Point)
            case_PowerBack_RL_Location = value
            picPower_Back_RL.Location = New Point(value.X, value.Y)
        End Set
    End Property
    <Browsable(False)> _
    Public Property PowerBack_LL_Location() As Point
        Get
            Return case_PowerBack_LL_Location
        End Get
        Set(ByVal value As Point)
            case_PowerBack_LL_Location = value
            picPower_Back_LL.Location = New Point(value.X, value.Y)
        End Set
    End Property
    <Browsable(False)> _
    Public Property PowerFront_RL_Location() As Point
        Get
            Return case_PowerFront_RL_Location
        End Get
        Set(ByVal value As Point)
            case_PowerFront_RL_Location = value
            picPower_Front_RL.Location = New Point(value.X, value.Y)
        End Set
    End Property
    <Browsable(False)> _
    Public Property PowerFront_LL_Location() As Point
        Get
            Return case_PowerFront_LL_Location
        End Get
        Set(ByVal value As Point)
            case_PowerFront_LL_Location = value
            picPower_Front_LL.Location = New Point(value.X, value.Y)
        End Set
    End Property
    <Browsable(False)> _
    Public Property AccessDoorIndex() As Integer
        Get
            Return case_AccessDoorIndex
        End Get
        Set(ByVal value As Integer)
            case_AccessDoorIndex = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property PowerLabelIndex() As Integer
        Get
            Return case_powerLabelIndex
        End Get
        Set(ByVal value As Integer)
            case_powerLabelIndex = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property SizeLabelIndex() As Integer
        Get
            Return case_SizeLabelIndex
        End Get
        Set(ByVal value As Integer)
            case_SizeLabelIndex = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property GroupLabelIndex() As Integer
        Get
            Return case_GroupLabelIndex
        End Get
        Set(ByVal value As Integer)
            case_GroupLabelIndex = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property GroupName() As String
        Get
            Return case_groupName
        End Get
        Set(ByVal value As String)
            case_groupName = value
        End Set
    End Property
    ''' <summary>
    ''' Changing this does not invalidate; the shape of the top end changes at the next repaint.
    ''' </summary>
    <Browsable(False)> _
    Public Property IsLastCase() As Boolean
        Get
            Return case_isLastCase
        End Get
        Set(ByVal value As Boolean)
            case_isLastCase = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property CaseIndex() As Integer
        Get
            Return case_Index
        End Get
        Set(ByVal value As Integer)
            case_Index = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property CaseLocation() As Integer
        Get
            Return case_Location
        End Get
        Set(ByVal value As Integer)
            case_Location = value
        End Set
    End Property
    <Browsable(False)> _
    Public Property Placed() As Boolean
        Get
            Return case_Placed
        End Get
        Set(ByVal value As Boolean)
            case_Placed = value
        End Set
    End Property

    ''' <summary>
    ''' Type, CaseDepth, CaseHeight and CaseWidth have no Browsable(False), so they show in the
    ''' designer. Setting Type recomputes Width from the current CaseWidth and case_Depth. A
    ''' FullCase with a depth other than DP_22 or DP_42, and any NoneCase, keeps its current Width.
    ''' </summary>
    Public Property Type() As CaseTypes
        Get
            Return case_Type
        End Get
        Set(ByVal value As CaseTypes)
            case_Type = value
            If case_Type = CaseTypes.FullCase Then
                If case_Depth = clsPatterns.Depth.DP_22 Then
                    ' Adds the depth band plus 13 pixels; for a width value of 96 the result is
                    ' 109 + CASE_DEPTH_22 pixels.
                    Me.Width = CInt(CaseWidth + CASE_DEPTH_22 + 12 + 1)
                Else
                    If case_Depth = clsPatterns.Depth.DP_42 Then
                        Me.Width = CInt(CaseWidth + CASE_DEPTH_42 + 12 + 1)
                    End If
                End If
            ElseIf case_Type = CaseTypes.ReturnCase Then
                ' A return case has no left leg, so only 6 pixels are added; a width value of 96
                ' gives a Width of 102.
                Me.Width = CInt(CaseWidth + 6)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Writes shared values in modPublicVar, so the case whose depth was set last decides what
    ''' other readers of modPublicVar.Depth and TopSurfaceDepth see. It neither resizes nor
    ''' invalidates, so set it before Type, CaseWidth and CaseHeight, whose formulas read
    ''' case_Depth.
    ''' </summary>
    Public Property CaseDepth() As clsPatterns.Depth
        Get
            Return case_Depth
        End Get
        Set(ByVal value As clsPatterns.Depth)
            case_Depth = value
            If case_Depth = clsPatterns.Depth.DP_22 Then
                modPublicVar.Depth = CASE_DEPTH_22
                modPublicVar.TopSurfaceDepth = CASE_TOP_22
            Else
                ' Any other depth value is stored but leaves modPublicVar untouched.
                If case_Depth = clsPatterns.Depth.DP_42 Then
                    modPublicVar.Depth = CASE_DEPTH_42
                    modPublicVar.TopSurfaceDepth = CASE_TOP_42
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Height is the height value plus the top constant for the depth plus 6; a height value of 30
    ''' with DP_22 gives 36 + CASE_TOP_22. Depths other than DP_22 and DP_42 keep the old Height.
    ''' </summary>
    Public Property CaseHeight() As clsPatterns.CaseHeights
        Get
            Return Case_Height
        End Get
        Set(ByVal value As clsPatterns.CaseHeights)
            Case_Height = value
            If case_Depth = clsPatterns.Depth.DP_22 Then
                Me.Height = CInt(value + CASE_TOP_22 + 6)
            Else
                If case_Depth = clsPatterns.Depth.DP_42 Then
                    Me.Height = CInt(value + CASE_TOP_42 + 6)
                End If
            End If
            ' Schedules a repaint so OnPaint redraws with the new proportions.
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Uses the same width formula as the Type setter but with the incoming value. Whichever of
    ''' Type or CaseWidth is set last decides Width, and the two produce the same result for the
    ''' same state.
    ''' </summary>
    Public Property CaseWidth() As clsPatterns.CaseWidths
        Get
            Return Case_Width
        End Get
        Set(ByVal value As clsPatterns.CaseWidths)
            Case_Width = value
            If case_Type = CaseTypes.FullCase Then
                If case_Depth = clsPatterns.Depth.DP_22 Then
                    Me.Width = CInt(value + CASE_DEPTH_22 + 12 + 1)
                Else
                    If case_Depth = clsPatterns.Depth.DP_42 Then
                        Me.Width = CInt(value + CASE_DEPTH_42 + 12 + 1)
                    End If
                End If
            ElseIf case_Type = CaseTypes.ReturnCase Then
                Me.Width = CInt(value + 6)
            End If
            ' Invalidate is needed because the painted geometry depends on Case_Width directly, as
            ' well as on Width.
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Draws in layers: the top surface, then legs and shelf with their outlines, segment lines,
    ''' flip-top outlines, workwall panels and finally the vertical power positions. Coordinates
    ''' come from Me.Width and Me.Height, the d1 band of 6, the depth-dependent d2 and h1, and the
    ''' shared modPublicVar.CotrolBoard offset. MyBase.OnPaint is not called, so handlers attached
    ''' to the Paint event do not run for this control.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' Only this pen is created on each paint, and it is disposed at the end; the other pens
        ' and brushes are shared stock objects and must not be disposed.
        Dim BorderPen As New Pen(Color.Black, 1)
        Dim G As Graphics = e.Graphics
        Dim d1 As Integer
        Dim d2 As Integer
        Dim w1 As Integer
        Dim h1 As Integer
        Dim h2 As Integer
        Dim x1 As Integer
        Dim temp1 As Integer
        Dim temp2 As Integer
        Dim temp3 As Integer

        d1 = 6         'roof
        ' Me.Width / 4 is a Double, and assigning it to an Integer rounds to nearest with ties to
        ' even: a width of 130 gives 32.5, stored as 32, while 134 gives 33.5, stored as 34.
        Dim temp_real As Integer = Me.Width / 4
        ' fx, fx1 and fy are the horizontal offsets of the flip-top outline points passed to
        ' DrawFTU.
        Dim fx As Integer = 14
        Dim fx1 As Integer = 3
        Dim fy As Integer = 17
        ' Any depth other than DP_22 takes the 42 constants here, whereas the setters size the
        ' control only for DP_22 and DP_42.
        If case_Depth = clsPatterns.Depth.DP_22 Then
            d2 = CASE_DEPTH_22        'cabinet depth
            h1 = CASE_TOP_22        'cabinet height
        Else
            d2 = CASE_DEPTH_42
            h1 = CASE_TOP_42
        End If
        ' w1 is the inner x of the left leg including the d1 band, and h2 is the y of the shelf
        ' top, d1 below the top surface edge at h1.
        w1 = d1 + d2
        h2 = d1 + h1

        If case_isLastCase = False Then
            ' For a non-last case, the top starts at x = 7 with its front edge at d2.
            ' FillTriangleShadow then closes the strip between Me.Width - d2 and Me.Width with
            ' TriangleBrush.
            FillPolygonShadow(G, New PointF(7, 1), New PointF(Me.Width - d2, 1), New PointF(Me.Width, h1), New PointF(d2, h1), "SF")
            FillTriangleShadow(G, New PointF(Me.Width - d2, 1), New PointF(Me.Width, 1), New PointF(Me.Width, h1), New PointF(Me.Width - 1, h1))
            G.DrawLine(BorderPen, 0, 0, Me.Width - modPublicVar.CotrolBoard, 0)
        Else
            ' For the last case, the top fills from x = 0 and the border stops d2 pixels earlier,
            ' leaving the right end to the right-leg top drawn later.
            FillPolygonShadow(G, New PointF(0, 1), New PointF(Me.Width - d2, 1), New PointF(Me.Width, h1), New PointF(0, h1), "SF")
            G.DrawLine(BorderPen, 0, 0, Me.Width - d2 - modPublicVar.CotrolBoard, 0)
        End If  'first part of file enclosure

        ' A full case gets a left leg (side, front band and top), a right leg (side, front band
        ' and top) and the shelf between them. Each fill colour comes from the leg or top material
        ' through the tag passed to FillPolygonShadow.
        If case_Type = CaseTypes.FullCase Then
            FillPolygonShadow(G, New PointF(1, 1), New PointF(d2, h1 + 1), New PointF(d2, Me.Height - 1), New PointF(1, Me.Height - h1), "LL")      'left cabinet
            FillPolygonShadow(G, New PointF(d2 + 1, h1 + 1), New PointF(w1, h1 + 1), New PointF(w1, Me.Height - modPublicVar.CotrolBoard), New PointF(d2 + 1, Me.Height - modPublicVar.CotrolBoard), "LL")      'left cabinet
            FillPolygonShadow(G, New PointF(1, 1), New PointF(7, 1), New PointF(w1, h1), New PointF(d2, h1), "LL")       'left cabinet top
            FillPolygonShadow(G, New PointF(Me.Width - w1, h2 + 1), New PointF(Me.Width - d1 - 1, h2 + 1), New PointF(Me.Width - d1 - 1, Me.Height - 1), New PointF(Me.Width - w1, Me.Height - h1), "RL")      'right cabinet
            FillPolygonShadow(G, New PointF(Me.Width - d1, h1 + 1), New PointF(Me.Width - modPublicVar.CotrolBoard, h1 + 1), New PointF(Me.Width - modPublicVar.CotrolBoard, Me.Height - modPublicVar.CotrolBoard), New PointF(Me.Width - d1, Me.Height - modPublicVar.CotrolBoard), "RL")     'right cabinet right
            FillPolygonShadow(G, New PointF(Me.Width - w1, 1), New PointF(Me.Width - d2, 1), New PointF(Me.Width - 1, h1), New PointF(Me.Width - d1 - 1, h1), "RL")      'right cabinet top
            ' The shelf spans from just inside the left leg (w1 + 1) to just inside the right
            ' leg's d1 band, between the top edge h1 and the shelf top h2.
            FillPolygonShadow(G, New PointF(w1 + 1, h1 + 1), New PointF(Me.Width - d1 - 1, h1 + 1), New PointF(Me.Width - d1 - 1, h2), New PointF(w1 + 1, h2), "SF")      'Shelf

            ' Outlines are drawn after all fills, so no later fill covers them.
            G.DrawLine(BorderPen, d2, h1, Me.Width - modPublicVar.CotrolBoard, h1)		'left cabinet top
            G.DrawLine(BorderPen, w1, h2, Me.Width - d1 - modPublicVar.CotrolBoard, h2)		'shelf top
            G.DrawLine(BorderPen, d2, Me.Height - modPublicVar.CotrolBoard, w1, Me.Height - modPublicVar.CotrolBoard)
            G.DrawLine(BorderPen, Me.Width - d1 - modPublicVar.CotrolBoard, Me.Height - modPublicVar.CotrolBoard, Me.Width - modPublicVar.CotrolBoard, +Me.Height - modPublicVar.CotrolBoard)
            G.DrawLine(BorderPen, 0, 0, 0, Me.Height - h1 - modPublicVar.CotrolBoard)	      'left
            G.DrawLine(BorderPen, d2, h1, d2, Me.Height - modPublicVar.CotrolBoard)
            G.DrawLine(BorderPen, w1, h1, w1, Me.Height - modPublicVar.CotrolBoard)
            G.DrawLine(BorderPen, Me.Width - w1 - modPublicVar.CotrolBoard, h2, Me.Width - w1 - modPublicVar.CotrolBoard, Me.Height - h1 - modPublicVar.CotrolBoard)
            G.DrawLine(BorderPen, Me.Width - d1 - modPublicVar.CotrolBoard, h1, Me.Width - d1 - modPublicVar.CotrolBoard, Me.Height - modPublicVar.CotrolBoard)
            G.DrawLine(BorderPen, Me.Width - modPublicVar.CotrolBoard, h1, Me.Width - modPublicVar.CotrolBoard, Me.Height - modPublicVar.CotrolBoard)
            ' These diagonals run from the top corners down to h1 and form the slanted sides of
            ' the leg tops.
            G.DrawLine(BorderPen, 0, 0, d2, h1)
            G.DrawLine(BorderPen, d1, 0, w1, h1)
            G.DrawLine(BorderPen, 0, Me.Height - h1 - modPublicVar.CotrolBoard, d2, Me.Height - modPublicVar.CotrolBoard)	'bottom left
            G.DrawLine(BorderPen, Me.Width - w1 - modPublicVar.CotrolBoard, Me.Height - h1 - modPublicVar.CotrolBoard, Me.Width - d1 - modPublicVar.CotrolBoard, Me.Height - modPublicVar.CotrolBoard)
            G.DrawLine(BorderPen, Me.Width - w1 - modPublicVar.CotrolBoard, 0, Me.Width - d1 - modPublicVar.CotrolBoard, h1)
            G.DrawLine(BorderPen, Me.Width - d2 - modPublicVar.CotrolBoard, 0, Me.Width - modPublicVar.CotrolBoard, h1)
            ' Segment lines are drawn only for File Enclosure patterns, and DrawSegmentLine itself
            ' draws only for the three widest widths.
            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                DrawSegmentLine(G, (Me.Width - d2) / 2, 1, (Me.Width + d2) / 2 + modPublicVar.CotrolBoard, h1 - 1)
                DrawSegmentLine(G, (Me.Width + d2) / 2 + modPublicVar.CotrolBoard, h1 + 1, (Me.Width + d2) / 2 + modPublicVar.CotrolBoard, h2 - 1)
            End If
            ' The vertical anchor of each flip-top outline is 2 for DP_22 and h1 / 2 - 3
            ' otherwise. temp2 and temp3 sit 5 and 6 pixels lower, and every outline starts 15
            ' pixels left of its computed centre.
            If case_FTU <> clsPatterns.FlipTopLocation.None_FTU Then
                If case_Depth = clsPatterns.Depth.DP_22 Then
                    temp1 = 2
                    temp2 = temp1 + 5
                    temp3 = temp2 + 1
                    If case_FTU = clsPatterns.FlipTopLocation.FTU_1 Then
                        If Case_Width <= 240 Then
                            ' The expression is evaluated in Double and rounded only once, when it
                            ' is stored in the Integer x1.
                            x1 = (Me.Width + d2) / 2 + modPublicVar.CotrolBoard - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                        Else
                            ' Wide cases get two outlines at a quarter and three quarters of
                            ' Case_Width, offset by the left leg (d2 + d1) and CotrolBoard; a
                            ' width value of 288 puts the centres 72 and 216 pixels past that
                            ' offset.
                            x1 = CInt(Case_Width / 4 + d2 + d1 + modPublicVar.CotrolBoard) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = CInt(Case_Width - Case_Width / 4 + d2 + d1 + modPublicVar.CotrolBoard) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                        End If
                    ElseIf case_FTU = clsPatterns.FlipTopLocation.FTU_2 Then
                        If Case_Width <= 240 Then
                            x1 = CInt(Case_Width / 4 + d2 + d1 + modPublicVar.CotrolBoard) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = CInt(Case_Width - Case_Width / 4 + d2 + d1 + modPublicVar.CotrolBoard) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                        Else
                            ' Four outlines spaced temp_real apart, the first at (temp_real + d2)
                            ' / 2 + CotrolBoard - 15. This spacing comes from the full control
                            ' width, not from Case_Width.
                            x1 = (temp_real + d2) / 2 + modPublicVar.CotrolBoard - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = (temp_real + d2) / 2 + modPublicVar.CotrolBoard + temp_real - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = (temp_real + d2) / 2 + modPublicVar.CotrolBoard + (temp_real * 2) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = (temp_real + d2) / 2 + modPublicVar.CotrolBoard + (temp_real * 3) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                        End If
                    End If
                Else                                   '42"
                    ' The horizontal layout matches the 22 branch; only the vertical anchor moves
                    ' to h1 / 2 - 3, so each outline spans 6 pixels down from there.
                    temp1 = h1 / 2 - 3
                    temp2 = temp1 + 5
                    temp3 = temp2 + 1
                    If case_FTU = clsPatterns.FlipTopLocation.FTU_1 Then
                        If Case_Width <= 240 Then
                            x1 = (Me.Width + d2) / 2 + modPublicVar.CotrolBoard - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                        Else
                            x1 = CInt(Case_Width / 4 + d2 + d1 + modPublicVar.CotrolBoard) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = CInt(Case_Width - Case_Width / 4 + d2 + d1 + modPublicVar.CotrolBoard) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                        End If
                    ElseIf case_FTU = clsPatterns.FlipTopLocation.FTU_2 Then
                        If Case_Width <= 240 Then
                            x1 = CInt(Case_Width / 4 + d2 + d1 + modPublicVar.CotrolBoard) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = CInt(Case_Width - Case_Width / 4 + d2 + d1 + modPublicVar.CotrolBoard) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                        Else
                            x1 = (temp_real + d2) / 2 + modPublicVar.CotrolBoard - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = (temp_real + d2) / 2 + modPublicVar.CotrolBoard + temp_real - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = (temp_real + d2) / 2 + modPublicVar.CotrolBoard + (temp_real * 2) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = (temp_real + d2) / 2 + modPublicVar.CotrolBoard + (temp_real * 3) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                        End If
                    End If
                End If	'depth
            End If
            ' Workwall patterns draw the back bottom panel and then the backer above it. The panel
            ' starts at Me.Height - backBottomPanel with a height of backBottomPanel - 19, so it
            ' ends at Me.Height - 19. The backer height simplifies to Me.Height - h2 -
            ' backBottomPanel, so it fills from h2 + 1 down to the panel top.
            If PatternType = clsPatterns.PatternTypes.Workwall Then
                ' Side 1, and the other side when NewDepth is not DP_22, pull the right end in by
                ' 11 extra pixels. When NewDepth is DP_22, the other side has no 11 offset and the
                ' backer width subtracts CotrolBoard twice. NewDepth, not this case's own
                ' case_Depth, chooses the variant.
                If PatternSide = 1 Then
                    DrawBackBottomPanel(G, w1 + 1, Me.Height - backBottomPanel, Me.Width - w1 - 11 - d1 - modPublicVar.CotrolBoard, Me.Height - 19 - (Me.Height - backBottomPanel), Me.Width - 11 - d1 - modPublicVar.CotrolBoard, Me.Height - 19)
                    DrawWorkwallBacker(G, w1 + 1, h2 + 1, Me.Width - w1 - 11 - d1 - modPublicVar.CotrolBoard, Me.Height - 19 - (h2) - (Me.Height - 19 - (Me.Height - backBottomPanel)), Me.Width - 11 - d1 - modPublicVar.CotrolBoard, Me.Height - backBottomPanel)
                Else
                    If NewDepth = clsPatterns.Depth.DP_22 Then
                        DrawBackBottomPanel(G, w1 + 1, Me.Height - backBottomPanel, Me.Width - w1 - d1 - modPublicVar.CotrolBoard, Me.Height - 19 - (Me.Height - backBottomPanel), Me.Width - d1 - modPublicVar.CotrolBoard, Me.Height - 19)
                        DrawWorkwallBacker(G, w1 + 1, h2 + 1, Me.Width - w1 - d1 - modPublicVar.CotrolBoard * 2, Me.Height - 19 - (h2) - (Me.Height - 19 - (Me.Height - backBottomPanel)), Me.Width - d1 - modPublicVar.CotrolBoard, Me.Height - backBottomPanel)
                    Else
                        DrawBackBottomPanel(G, w1 + 1, Me.Height - backBottomPanel, Me.Width - w1 - 11 - d1 - modPublicVar.CotrolBoard, Me.Height - 19 - (Me.Height - backBottomPanel), Me.Width - 11 - d1 - modPublicVar.CotrolBoard, Me.Height - 19)
                        DrawWorkwallBacker(G, w1 + 1, h2 + 1, Me.Width - w1 - 11 - d1 - modPublicVar.CotrolBoard, Me.Height - 19 - (h2) - (Me.Height - 19 - (Me.Height - backBottomPanel)), Me.Width - 11 - d1 - modPublicVar.CotrolBoard, Me.Height - backBottomPanel)
                    End If
                End If
            End If
        Else
            ' A return case draws only the right leg plus a shelf running from x = 0. The top is
            ' filled again from x = 0 to 8 pixels short of the right end, over the first top fill.
            FillPolygonShadow(G, New PointF(Me.Width - w1, h2 + 1), New PointF(Me.Width - d1 - 1, h2 + 1), New PointF(Me.Width - d1 - 1, Me.Height - 1), New PointF(Me.Width - w1, Me.Height - h1), "RL")      'right cabinet
            FillPolygonShadow(G, New PointF(Me.Width - d1, h1 + 1), New PointF(Me.Width - modPublicVar.CotrolBoard, h1 + 1), New PointF(Me.Width - modPublicVar.CotrolBoard, Me.Height - modPublicVar.CotrolBoard), New PointF(Me.Width - d1, Me.Height - modPublicVar.CotrolBoard), "RL")     'right cabinet right
            FillPolygonShadow(G, New PointF(0, h1 + 1), New PointF(Me.Width - d1 - 1, h1 + 1), New PointF(Me.Width - d1 - 1, h2), New PointF(0, h2), "SF")      'Shelf
            FillPolygonShadow(G, New PointF(Me.Width - w1, 1), New PointF(Me.Width - d2, 1), New PointF(Me.Width - 1, h1), New PointF(Me.Width - d1, h1), "RL")      'right cabinet top
            FillPolygonShadow(G, New PointF(0, 1), New PointF(Me.Width - d2 - 6 - 2, 1), New PointF(Me.Width - 6 - 2, h1), New PointF(0, h1), "SF")       'left shadow triangle

            ' These lines start at x = 0 because there is no left leg to begin from.
            G.DrawLine(BorderPen, 0, h1, Me.Width - modPublicVar.CotrolBoard, h1)		'left cabinet top
            G.DrawLine(BorderPen, 0, h2, Me.Width - d1 - modPublicVar.CotrolBoard, h2)		'shelf top
            G.DrawLine(BorderPen, Me.Width - d1 - modPublicVar.CotrolBoard, Me.Height - modPublicVar.CotrolBoard, Me.Width - modPublicVar.CotrolBoard, +Me.Height - modPublicVar.CotrolBoard)
            G.DrawLine(BorderPen, Me.Width - w1 - modPublicVar.CotrolBoard, h2, Me.Width - w1 - modPublicVar.CotrolBoard, Me.Height - h1 - modPublicVar.CotrolBoard)
            G.DrawLine(BorderPen, Me.Width - d1 - modPublicVar.CotrolBoard, h1, Me.Width - d1 - modPublicVar.CotrolBoard, Me.Height - modPublicVar.CotrolBoard)
            G.DrawLine(BorderPen, Me.Width - modPublicVar.CotrolBoard, h1, Me.Width - modPublicVar.CotrolBoard, Me.Height - modPublicVar.CotrolBoard)
            G.DrawLine(BorderPen, Me.Width - w1 - modPublicVar.CotrolBoard, Me.Height - h1 - modPublicVar.CotrolBoard, Me.Width - d1 - modPublicVar.CotrolBoard, Me.Height - modPublicVar.CotrolBoard)
            G.DrawLine(BorderPen, Me.Width - w1 - modPublicVar.CotrolBoard, 0, Me.Width - d1 - modPublicVar.CotrolBoard, h1)
            G.DrawLine(BorderPen, Me.Width - d2 - modPublicVar.CotrolBoard, 0, Me.Width - modPublicVar.CotrolBoard, h1)
            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                ' Segment lines centre on (Me.Width - d1) / 2, the middle of the span left of the
                ' right leg's d1 band.
                DrawSegmentLine(G, (Me.Width - (d2 * 2)) / 2, 1, (Me.Width - d1) / 2, h1 - 1)
                DrawSegmentLine(G, (Me.Width - d1) / 2, h1 + 1, (Me.Width - d1) / 2, h2 - 1)
            End If
            ' Flip-top centres here come from Me.Width - d1, which equals the width value when
            ' Width was set by the setters, since those add exactly 6 = d1. A width value of 96
            ' with FTU_1 puts one outline at 33; a width value of 288 puts two at 57 and 201.
            If case_FTU <> clsPatterns.FlipTopLocation.None_FTU Then
                If case_Depth = clsPatterns.Depth.DP_22 Then			                                ' 'od je case 22 ili 42 
                    temp1 = 2
                    temp2 = temp1 + 5
                    temp3 = temp2 + 1
                    If case_FTU = clsPatterns.FlipTopLocation.FTU_1 Then
                        If Case_Width <= 240 Then
                            x1 = (Me.Width - d1) / 2 - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                        Else
                            x1 = (Me.Width - d1) / 4 - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = (Me.Width - d1) / 2 + (CInt((Me.Width - d1) / 4)) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                        End If
                    ElseIf case_FTU = clsPatterns.FlipTopLocation.FTU_2 Then
                        If Case_Width <= 240 Then
                            x1 = (Me.Width - d1) / 4 - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = (Me.Width - d1) / 2 + (CInt((Me.Width - d1) / 4)) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                        Else
                            ' Four outlines spaced temp_real apart, the first centred at
                            ' (temp_real - d1) / 2.
                            x1 = (temp_real - d1) / 2 - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = (temp_real - d1) / 2 + temp_real - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = (temp_real - d1) / 2 + (temp_real * 2) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = (temp_real - d1) / 2 + (temp_real * 3) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                        End If
                    End If
                Else                                            '42"
                    temp1 = h1 / 2 - 3
                    temp2 = temp1 + 5
                    temp3 = temp2 + 1
                    If case_FTU = clsPatterns.FlipTopLocation.FTU_1 Then
                        If Case_Width <= 240 Then
                            x1 = (Me.Width - d1) / 2 - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                        Else
                            ' This branch uses Me.Width / 4 for the left outline; a Width of 294
                            ' gives 73.5 - 15 = 58.5, which is stored as 58 under ties-to-even
                            ' rounding.
                            x1 = (Me.Width) / 4 - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = (Me.Width - d1) / 2 + (CInt((Me.Width - d1) / 4)) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                        End If
                    ElseIf case_FTU = clsPatterns.FlipTopLocation.FTU_2 Then
                        If Case_Width <= 240 Then
                            x1 = (Me.Width) / 4 - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = (Me.Width - d1) / 2 + (CInt((Me.Width - d1) / 4)) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                        Else
                            x1 = (temp_real - d1) / 2 - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = (temp_real - d1) / 2 + (temp_real) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = (temp_real - d1) / 2 + (temp_real * 2) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                            x1 = (temp_real - d1) / 2 + (temp_real * 3) - 15
                            DrawFTU(G, New PointF(x1, temp1), New PointF(x1 + fx, temp1), New PointF(x1 + fy, temp2), New PointF(x1 + fx1, temp2), New PointF(x1 + fx1, temp3), New PointF(x1 + fy, temp3))
                        End If
                    End If
                End If	'depth
            End If
            ' Uses the same panel and backer arithmetic as the full case, but starting at x = 0,
            ' with the same side and NewDepth variants.
            If PatternType = clsPatterns.PatternTypes.Workwall Then
                If PatternSide = 1 Then
                    DrawBackBottomPanel(G, 0, Me.Height - backBottomPanel, Me.Width - 11 - d1 - modPublicVar.CotrolBoard, Me.Height - 19 - (Me.Height - backBottomPanel), Me.Width - 11 - d1 - modPublicVar.CotrolBoard, Me.Height - 19)
                    DrawWorkwallBacker(G, 0, h2 + 1, Me.Width - 11 - d1 - modPublicVar.CotrolBoard, Me.Height - 19 - (h2) - (Me.Height - 19 - (Me.Height - backBottomPanel)), Me.Width - 11 - d1 - modPublicVar.CotrolBoard, Me.Height - backBottomPanel)
                Else
                    If NewDepth = clsPatterns.Depth.DP_22 Then
                        DrawBackBottomPanel(G, 0, Me.Height - backBottomPanel, Me.Width - d1 - modPublicVar.CotrolBoard * 2, Me.Height - 19 - (Me.Height - backBottomPanel), Me.Width - d1 - modPublicVar.CotrolBoard, Me.Height - 19)
                        DrawWorkwallBacker(G, 0, h2 + 1, Me.Width - d1 - modPublicVar.CotrolBoard * 2, Me.Height - 19 - (h2) - (Me.Height - 19 - (Me.Height - backBottomPanel)), Me.Width - d1 - modPublicVar.CotrolBoard, Me.Height - backBottomPanel)
                    Else
                        DrawBackBottomPanel(G, 0, Me.Height - backBottomPanel, Me.Width - 11 - d1 - modPublicVar.CotrolBoard, Me.Height - 19 - (Me.Height - backBottomPanel), Me.Width - 11 - d1 - modPublicVar.CotrolBoard, Me.Height - 19)
                        DrawWorkwallBacker(G, 0, h2 + 1, Me.Width - 11 - d1 - modPublicVar.CotrolBoard, Me.Height - 19 - (h2) - (Me.Height - 19 - (Me.Height - backBottomPanel)), Me.Width - 11 - d1 - modPublicVar.CotrolBoard, Me.Height - backBottomPanel)
                    End If
                End If
            End If
        End If
        If _verticalPower <> clsPatterns.PowerOptions.NonePowered Then
            ' temp1 places the position 5 pixels below Me.Height - h1, and x1 is half the depth
            ' less 2. CInt rounds ties to even, so a d2 of 45 gives 22 and then 20. Workwall
            ' patterns shift both values by 6.
            If case_Depth = clsPatterns.Depth.DP_42 Then                                 'cabinet depth (42")
                temp1 = (Me.Height - h1) + 5
                x1 = CInt(d2 / 2) - 2
                If PatternType = clsPatterns.PatternTypes.Workwall Then       'workwall
                    temp1 = temp1 + 6
                    x1 = x1 + 6
                End If
                ' The left location is handled only when it is not NoneAccess. AccessDoor passes
                ' DP_42 with the flag False; the base and desk receptacle groups pass DP_22 with
                ' the flag True.
                If case_LeftVerticalPowerLocation <> clsPatterns.PowerVerticalLocations.NoneAccess Then
                    Select Case case_LeftVerticalPowerLocation
                        Case clsPatterns.PowerVerticalLocations.AccessDoor
                            DrawAccessDoor(G, x1, temp1, clsPatterns.Depth.DP_42)
                        Case clsPatterns.PowerVerticalLocations.BaseReceptacle_In, clsPatterns.PowerVerticalLocations.BaseReceptacle_Both, clsPatterns.PowerVerticalLocations.BaseReceptacle_Out
                            DrawAccessDoor(G, x1, temp1, clsPatterns.Depth.DP_22, True)
                        Case clsPatterns.PowerVerticalLocations.DeskReceptacle_Both, clsPatterns.PowerVerticalLocations.DeskReceptacle_In, clsPatterns.PowerVerticalLocations.DeskReceptacle_Out
                            DrawAccessDoor(G, x1, temp1, clsPatterns.Depth.DP_22, True)
                    End Select
                End If
                ' The right-hand x reuses x1, including any workwall shift, and moves it over to
                ' the right leg by Me.Width - w1 - CotrolBoard.
                x1 = Me.Width - w1 - modPublicVar.CotrolBoard + x1
                Select Case case_VerticalPowerLocation		'42
                    Case clsPatterns.PowerVerticalLocations.AccessDoor
                        DrawAccessDoor(G, x1, temp1, clsPatterns.Depth.DP_22)
                    Case clsPatterns.PowerVerticalLocations.BaseReceptacle_Both, clsPatterns.PowerVerticalLocations.BaseReceptacle_In, clsPatterns.PowerVerticalLocations.BaseReceptacle_Out
                        DrawAccessDoor(G, x1, temp1, clsPatterns.Depth.DP_22, True)
                    Case clsPatterns.PowerVerticalLocations.DeskReceptacle_Both, clsPatterns.PowerVerticalLocations.DeskReceptacle_In, clsPatterns.PowerVerticalLocations.DeskReceptacle_Out
                        ' Desk receptacles on the right move to Me.Height - 19 - backBottomPanel +
                        ' 20, which replaces any workwall shift applied to temp1.
                        temp1 = Me.Height - 19 - backBottomPanel + 20
                        DrawAccessDoor(G, x1, temp1, clsPatterns.Depth.DP_22, True)
                End Select
            ElseIf case_Depth = clsPatterns.Depth.DP_22 Then
                ' For DP_22, y is 5 pixels above Me.Height - h1 rather than below it, x is
                ' computed inside each case, and no workwall shift is applied.
                If case_LeftVerticalPowerLocation <> clsPatterns.PowerVerticalLocations.NoneAccess Then
                    Select Case case_LeftVerticalPowerLocation
                        Case clsPatterns.PowerVerticalLocations.AccessDoor
                            temp1 = Me.Height - h1 - 5
                            x1 = CInt(d2 / 2 - 2)
                            DrawAccessDoor(G, x1, temp1, clsPatterns.Depth.DP_22)
                        Case clsPatterns.PowerVerticalLocations.BaseReceptacle_In, clsPatterns.PowerVerticalLocations.BaseReceptacle_Both, clsPatterns.PowerVerticalLocations.BaseReceptacle_Out
                            temp1 = Me.Height - h1 - 5
                            x1 = CInt(d2 / 2 - 2)
                            DrawAccessDoor(G, x1, temp1, clsPatterns.Depth.DP_22, True)
                        Case clsPatterns.PowerVerticalLocations.DeskReceptacle_Both, clsPatterns.PowerVerticalLocations.DeskReceptacle_In, clsPatterns.PowerVerticalLocations.DeskReceptacle_Out
                            temp1 = Me.Height - 19 - backBottomPanel + 20
                            x1 = CInt(d2 / 2 - 2)
                            DrawAccessDoor(G, x1, temp1, clsPatterns.Depth.DP_22, True)
                    End Select
                End If
                ' The right-hand x is computed before the Select, so it is set even when the right
                ' location is NoneAccess and nothing is passed on.
                x1 = Me.Width - w1 - modPublicVar.CotrolBoard + CInt(d2 / 2 - 2)
                Select Case case_VerticalPowerLocation
                    Case clsPatterns.PowerVerticalLocations.AccessDoor
                        temp1 = Me.Height - h1 - 5
                        DrawAccessDoor(G, x1, temp1, clsPatterns.Depth.DP_22)
                    Case clsPatterns.PowerVerticalLocations.BaseReceptacle_In, clsPatterns.PowerVerticalLocations.BaseReceptacle_Both, clsPatterns.PowerVerticalLocations.BaseReceptacle_Out
                        temp1 = Me.Height - h1 - 5
                        DrawAccessDoor(G, x1, temp1, clsPatterns.Depth.DP_22, True)
                    Case clsPatterns.PowerVerticalLocations.DeskReceptacle_Both, clsPatterns.PowerVerticalLocations.DeskReceptacle_In, clsPatterns.PowerVerticalLocations.DeskReceptacle_Out
                        temp1 = Me.Height - 19 - backBottomPanel + 20
                        DrawAccessDoor(G, x1, temp1, clsPatterns.Depth.DP_22, True)
                End Select
            End If	'22
        End If
        ' The pen is disposed only after every helper that draws with it has returned.
        BorderPen.Dispose()
    End Sub

    ''' <summary>
    ''' Fills the four points with TriangleBrush whatever the materials are; OnPaint calls it only
    ''' for the top end of a non-last case.
    ''' </summary>
    Private Sub FillTriangleShadow(ByVal g As Graphics, ByVal point1 As PointF, ByVal point2 As PointF, ByVal point3 As PointF, ByVal point4 As PointF)
        g.FillPolygon(_triangleBrush, New PointF() {point1, point2, point3, point4})   'paint shaddow right
    End Sub
    ''' <summary>
    ''' The tag picks the material that sets the colour: RL uses the right leg, LL the left leg and
    ''' SF the top surface. Veneer maps to SaddleBrown (Sienna for the top), and Laminate to Silver,
    ''' LightGray or Gainsboro. Any other material or tag fills nothing.
    ''' </summary>
    Private Sub FillPolygonShadow(ByVal g As Graphics, ByVal point1 As PointF, ByVal point2 As PointF, ByVal point3 As PointF, ByVal point4 As PointF, ByVal S As String)
        If S = "RL" Then
            If _rightLegMaterial = clsPatterns.Material.Veneer Then
                g.FillPolygon(Brushes.SaddleBrown, New PointF() {point1, point2, point3, point4})   'paint shaddow right
            ElseIf _rightLegMaterial = clsPatterns.Material.Laminate Then
                g.FillPolygon(Brushes.Silver, New PointF() {point1, point2, point3, point4})   'paint shaddow right
            End If
        ElseIf S = "LL" Then
            If _leftLegMaterial = clsPatterns.Material.Veneer Then
                g.FillPolygon(Brushes.SaddleBrown, New PointF() {point1, point2, point3, point4})
            ElseIf _leftLegMaterial = clsPatterns.Material.Laminate Then
                g.FillPolygon(Brushes.LightGray, New PointF() {point1, point2, point3, point4})
            End If
        ElseIf S = "SF" Then
            If _topSurfaceMaterial = clsPatterns.Material.Veneer Then
                g.FillPolygon(Brushes.Sienna, New PointF() {point1, point2, point3, point4})
            ElseIf _topSurfaceMaterial = clsPatterns.Material.Laminate Then
                g.FillPolygon(Brushes.Gainsboro, New PointF() {point1, point2, point3, point4})
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws only for Shell or Horizontal subtypes. The fill colour follows the top material:
    ''' Silver for Laminate, SaddleBrown for Veneer. W and H size only the fill, while the four
    ''' lines span x1 to x2 and y1 to y2.
    ''' </summary>
    Private Sub DrawBackBottomPanel(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal W As Integer, ByVal H As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        If case_subType = clsPatterns.HorizontalTypes.Shell Or case_subType = clsPatterns.HorizontalTypes.Horizontal Then
            Dim rect3 As New Rectangle(x1, y1, W, H)      'base
            If TopSurfaceMaterial = clsPatterns.Material.Laminate Then
                g.FillRectangle(Brushes.Silver, rect3)
            ElseIf TopSurfaceMaterial = clsPatterns.Material.Veneer Then
                g.FillRectangle(Brushes.SaddleBrown, rect3)
            End If

            ' Lines go one pixel above y1, at y2 and at y2 - 6, plus a right edge at x2, so the
            ' panel keeps its outline even when the top material has no fill colour.
            g.DrawLine(Pens.Black, x1, y1 - 1, x2, y1 - 1)
            g.DrawLine(Pens.Black, x1, y2, x2, y2)		                'top
            g.DrawLine(Pens.Black, x1, y2 - 6, x2, y2 - 6)		        'front
            g.DrawLine(Pens.Black, x2, y1, x2, y2)		                'right
        End If
    End Sub

    ''' <summary>
    ''' Nothing is drawn for None. Glass, Laminate and Veneer each set a fill colour and a divider
    ''' pen; any other backer value gets no fill but still gets the bottom and right lines and
    ''' DimGray dividers.
    ''' </summary>
    Private Sub DrawWorkwallBacker(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal W As Integer, ByVal H As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        If case_WWBacker <> clsWorkwall.WorkwallBackers.None Then
            Dim rect3 As New Rectangle(x1, y1, W, H)                                                                'base
            Dim PenColor As Pen = Pens.DimGray
            If case_WWBacker = clsWorkwall.WorkwallBackers.Glass Then
                g.FillRectangle(Brushes.Azure, rect3)
                PenColor = Pens.AliceBlue
            ElseIf case_WWBacker = clsWorkwall.WorkwallBackers.Laminate Then
                g.FillRectangle(Brushes.Silver, rect3)
                PenColor = Pens.DarkGray
            ElseIf case_WWBacker = clsWorkwall.WorkwallBackers.Veneer Then
                g.FillRectangle(Brushes.SaddleBrown, rect3)
                PenColor = Pens.DimGray
            End If
            g.DrawLine(Pens.DimGray, x1, y2, x2, y2)		                            'bottom
            g.DrawLine(Pens.Black, x2, y1, x2, y2)		                            'right
            ' WBK_05 draws one divider at the middle. WBK_24 draws three, at a quarter, half and
            ' three quarters, stopping one pixel above y2; x1 = 10, W = 200 and x2 = 210 give
            ' dividers at 60, 110 and 160. Other widths draw none.
            If case_WWBackerWidth = clsWorkwall.WorkwallBackerWidths.WBK_05 Then
                g.DrawLine(PenColor, CSng(W / 2 + x1), y1, CSng(W / 2 + x1), y2)
            ElseIf case_WWBackerWidth = clsWorkwall.WorkwallBackerWidths.WBK_24 Then
                g.DrawLine(PenColor, CSng(W / 2 + x1), y1, CSng(W / 2 + x1), y2 - 1)
                g.DrawLine(PenColor, CSng(W / 4 + x1), y1, CSng(W / 4 + x1), y2 - 1)
                g.DrawLine(PenColor, CSng(x2 - W / 4), y1, CSng(x2 - W / 4), y2 - 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws a single gray line only for CW_126, CW_144 and CW_168; every other width skips it, so
    ''' callers need no width check of their own.
    ''' </summary>
    Private Sub DrawSegmentLine(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        If Case_Width = clsPatterns.CaseWidths.CW_126 Or Case_Width = clsPatterns.CaseWidths.CW_144 Or Case_Width = clsPatterns.CaseWidths.CW_168 Then g.DrawLine(Pens.Gray, x1, y1, x2, y2)
    End Sub

    ''' <summary>
    ''' OnPaint passes the computed position, a depth variant, and pwVertical = True for the base
    ''' and desk receptacle locations.
    ''' </summary>
    Private Sub DrawAccessDoor(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal dp As clsPatterns.Depth, Optional ByVal pwVertical As Boolean = False)
    End Sub

    ''' <summary>
    ''' Draws a four-point outline and a two-segment line from point1 through point5 to point6. With
    ''' x1 = 50 and an anchor of 2, the outline is (50,2), (64,2), (67,7), (53,7) and the line runs
    ''' (50,2) to (53,8) to (67,8).
    ''' </summary>
    Private Sub DrawFTU(ByVal g As Graphics, ByVal point1 As PointF, ByVal point2 As PointF, ByVal point3 As PointF, ByVal point4 As PointF, ByVal point5 As PointF, ByVal point6 As PointF)
        g.DrawPolygon(Pens.Black, New PointF() {point1, point2, point3, point4})
        g.DrawLines(Pens.Black, New PointF() {point1, point5, point6})
    End Sub
End Class
