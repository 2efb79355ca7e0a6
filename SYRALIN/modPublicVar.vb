''' <summary>
''' Holds the program-wide state that forms and controls share. It keeps the current selection
''' indexes and the New* values that option dialogs write for later use. It also holds the fixed
''' arrays of drawer, file case and shelf controls, size constants for drawing cases, and the
''' brushes for material colors. All of it lives at module level, so every form reads and writes one
''' copy, and the -1 index defaults mean nothing is selected until code sets them.
''' </summary>
Module modPublicVar

    Public PatternMaterial As clsPatterns.Material = clsPatterns.Material.Veneer

    Public Const PixelPerInch As Double = 0.5
    Public Const PanelBuilder As String = "Zalvovex Patterns"
    ''' <summary>
    ''' -1 means no case is selected; code that indexes _FileCase with it, such as the workwall
    ''' backer dialog, needs a real index first.
    ''' </summary>
    Public CurrentCaseIndex As Integer = -1
    Public CurrentDrawerIndex As Integer = -1

    Public Patterns As New clsPatterns()
    Public FileEnclosure As New clsFileEnclosure()
    Public Workwall As New clsWorkwall()
    Public MyFileEnclosure As New clsFileEnclosure()
    Public boolNoAutoCAD As Boolean
    Public Depth As Integer
    Public DoVerticalLeft As Boolean
    Public PatternType As clsPatterns.PatternTypes
    Public CaseCount As Integer
    Public DrawerCount As Integer
    Public ShelfCount As Integer
    Public TotalPart As Integer

    Public objWinPath As clsWinPath
    Public iniPath As String
    Public iniFileName As String = "SYRALIN"

    Public DefinedLength As Double 'Double
    Public DefinedLengthLabel As String
    Public TrueLength As Double
    Public TrueLengthLabel As String
    Public NewType As clsPatterns.HorizontalTypes
    Public DoChangeType As Boolean
    Public NewDoorLock As Boolean
    Public CancelOption As Boolean
    'Configutations


    Public CatalogCode As String = "HPT"


    'project path and name for Room Draw
    Public ProjectPath As String
    Public ProjectName As String

    Public Symbol3D_Dir As String

    'SIF files location
    Public SIFFILes_Dir As String
    Public TypeName As String 'PB Defaults


    Public CancelMe As Boolean
    Public GetDistFromACAD As Boolean
    Public sVersion As String

    Public boolRegistered As Boolean

    'new Workwall 
    Public NewWWBacker As clsWorkwall.WorkwallBackers = clsWorkwall.WorkwallBackers.None
    ''' <summary>
    ''' The workwall backer dialog writes NewWWBacker and NewWWBackerWidth from its option buttons
    ''' and puts the old backer back on Cancel.
    ''' </summary>
    Public NewFEBacker As clsFileEnclosure.Backers = clsFileEnclosure.Backers.None
    ''' <summary>
    ''' Reset to WBK_24 whenever laminate is deselected in the workwall backer dialog, since only
    ''' laminate offers the 05 width.
    ''' </summary>
    Public NewWWBackerWidth As clsWorkwall.WorkwallBackerWidths = clsWorkwall.WorkwallBackerWidths.WBK_24


    Public NewShelfOption As ctlShelves.ShelfSurfaceOptions = ctlShelves.ShelfSurfaceOptions.Veneer
    Public NewShelfBacker As ctlShelves.ShelfBackers = ctlShelves.ShelfBackers.None
    Public NewShelfHeight As ctlShelves.ShelfHeights = ctlShelves.ShelfHeights.SH_0
    Public NewDoor As ctlShelves.ShelfDoorOptions = ctlShelves.ShelfDoorOptions.None
    Public NewDoorSets As ctlShelves.ShelfDoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
    Public NewWorksurfaceHeight As Double = 25.5

    ''' <summary>
    ''' DP_0 stands for no depth chosen; UndefindDepth warns the user and returns True while
    ''' NewDepth still holds it.
    ''' </summary>
    Public NewDepth As clsPatterns.Depth = clsPatterns.Depth.DP_0
    'top surface depth is usefull for both Cases and shelves
    Public TopSurfaceDepth As Integer = 19

    Public NewHeight As clsPatterns.CaseHeights = clsPatterns.CaseHeights.CH_0
    Public NewWidth As clsPatterns.CaseWidths = clsPatterns.CaseWidths.CW_0

    Public NewFront As clsFileEnclosure.DrawerFronts = clsFileEnclosure.DrawerFronts.None
    Public NewPull As clsFileEnclosure.PullStyles = clsFileEnclosure.PullStyles.None

    ''' <summary>
    ''' Comma-separated list of placement labels, each a number followed by a space and a
    ''' description.
    ''' </summary>
    Public AvailableShelfPlacement As String = "8 inch,16 inch,24 inch"
    Public ShowShelvesOptionDialog As Boolean = True

    Public NewRunType As Boolean = True

    ''' <summary>
    ''' Holds a Side value as a Short; the default 1 equals Side.Front.
    ''' </summary>
    Public PatternSide As Short = 1
    Public Enum Side
        Front = 1
        Back = 2
    End Enum
    Public MPosition As Point


    Public backBottomPanel As Integer = 51
    Public CotrolBoard As Integer = 1



    '====Cases
    Public Const H_CASE_30 As Integer = 67
    Public Const H_CASE_42 As Integer = 91
    Public Const H_CASE_54 As Integer = 115
    Public Const H_CASE_66 As Integer = 139

    ''' <summary>
    ''' As in the group above, each value rises by 2 per unit of the number in its name: H_CASE_44
    ''' is 95 and H_CASE_60 is 127, 32 more for 16 more.
    ''' </summary>
    Public Const H_CASE_44 As Integer = 95
    Public Const H_CASE_60 As Integer = 127
    Public Const H_CASE_76 As Integer = 159
    Public Const H_CASE_92 As Integer = 191

    ''' <summary>
    ''' These also rise by 2 per unit of the name's number, e.g. RW_CASE_48 is 102 and RW_CASE_60 is
    ''' 126.
    ''' </summary>
    Public Const RW_CASE_48 As Integer = 102
    Public Const RW_CASE_60 As Integer = 126
    Public Const RW_CASE_72 As Integer = 150
    Public Const RW_CASE_84 As Integer = 174
    Public Const RW_CASE_90 As Integer = 186
    Public Const RW_CASE_96 As Integer = 198
    Public Const RW_CASE_108 As Integer = 222
    Public Const RW_CASE_120 As Integer = 246
    Public Const RW_CASE_126 As Integer = 258
    Public Const RW_CASE_144 As Integer = 294
    Public Const RW_CASE_168 As Integer = 342

    ''' <summary>
    ''' Each FW_CASE value is its RW_CASE counterpart plus 6, the value of THICKNESS, e.g.
    ''' FW_CASE_48 is 108 against RW_CASE_48 at 102.
    ''' </summary>
    Public Const FW_CASE_48 As Integer = 108
    Public Const FW_CASE_60 As Integer = 132
    Public Const FW_CASE_72 As Integer = 156
    Public Const FW_CASE_84 As Integer = 180
    Public Const FW_CASE_90 As Integer = 192
    Public Const FW_CASE_96 As Integer = 204
    Public Const FW_CASE_108 As Integer = 228
    Public Const FW_CASE_120 As Integer = 252
    Public Const FW_CASE_126 As Integer = 264
    Public Const FW_CASE_144 As Integer = 300
    Public Const FW_CASE_168 As Integer = 348

    Public Const THICKNESS As Integer = 6
    Public Const CASE_TOP_22 As Integer = 19
    ''' <summary>
    ''' The 42 variants are double the 22 ones: CASE_TOP_42 is 38, or 2 × 19, and CASE_DEPTH_42 is
    ''' 22, or 2 × 11; TopSurfaceDepth also starts at 19.
    ''' </summary>
    Public Const CASE_TOP_42 As Integer = 38
    Public Const CASE_DEPTH_22 As Integer = 11
    Public Const CASE_DEPTH_42 As Integer = 22
    Public runInsideProjectSpec As Boolean

    ''' <summary>
    ''' Upper bounds of 19, 9 and 39 give room for 20 drawers, 10 file cases and 40 shelves;
    ''' CurrentCaseIndex selects an entry of _FileCase.
    ''' </summary>
    Public _Drawer(19) As ctlDrawer
    Public _FileCase(9) As ctlFileCase
    Public _Shelf(39) As ctlShelves
    Public CurrentShelfIndex As Integer = -1

    ''' <summary>
    ''' The workwall backer dialog sets this True when OK confirms a different backer; that form
    ''' never clears it.
    ''' </summary>
    Public Changed As Boolean
    Public PanelBuilderClosed As Boolean

    ''' <summary>
    ''' Each brush is created once when the module initializes, and every drawing routine that uses
    ''' it shares that instance.
    ''' </summary>
    Public brush_Veneer_SaddleBrown As New Drawing.SolidBrush(System.Drawing.Color.SaddleBrown)
    Public brush_Veneer_Sienna As New Drawing.SolidBrush(System.Drawing.Color.Sienna)
    Public brush_Laminate_Silver As New Drawing.SolidBrush(System.Drawing.Color.Silver)
    Public brush_Laminate_LightGray As New Drawing.SolidBrush(System.Drawing.Color.LightGray)
    Public brush_Laminate_Gainsboro As New Drawing.SolidBrush(System.Drawing.Color.Gainsboro)
    Public brush_Glass_Azure As New Drawing.SolidBrush(System.Drawing.Color.Azure)


End Module
