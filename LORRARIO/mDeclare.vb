''' <summary>
''' Holds the program's shared global state: the catalog code and title, eight cPanel entries (0 to
''' 7), and twenty HWPAD slots in cTile (0 to 19), of which the tile loops use 0 to 14. It also
''' holds the shared cColor mapper that HWPAD.Type uses to turn a button color into an ACAD color.
''' cTile entries must exist before the hover tooltip or DetectOffModalarPads reads them, and
''' cPanel(0) must exist before its top cap is checked. Paths, color legend texts, the seven level
''' tops, the preview arrays handed to ShowPrintPreview, and runInsideProjectSpec, which decides
''' whether a preview window opens, also live here.
''' </summary>
Module mDeclare
    Public CatalogCode As String = "HAN" ' CATALOG PARTNUMER CODE
    Public STITLE As String = "ProjectPanel for PREMISE"
    Public cPanel(7) As cHWPanel
    Public cTile(19) As HWPAD
    Public cColor As New PBComm.cColorACAD
    Public Const Idx_All As Integer = 0 ' the base panel, cPanel(0)
    Public Const Idx_Tile14 As Integer = 14 ' the last tile slot in use
    Public Const HW_MaxTileCount As Integer = 15 ' tile slots 0 to 14
    ' Tile level tops before any stack-on is set up (SetupLevel sets them)
    Public Const noneSL1 As Integer = 0, noneSL2 As Integer = 0, noneSL3 As Integer = 0, noneSL4 As Integer = 0, noneSL5 As Integer = 0, noneSL6 As Integer = 0, noneSL7 As Integer = 0


    Public Cancel As Boolean
    Public iniFileName As String = "LORRARIO"
    Public ShowOptionWindow As Boolean
    Public panelTop As Integer
    Public bmpPanelType As Bitmap
    Public ColorColor(10) As Color
    Public ColorText(10) As String
    Public Tile_Level1 As Integer
    Public Tile_Level2 As Integer
    Public Tile_Level3 As Integer
    Public Tile_Level4 As Integer
    Public Tile_Level5 As Integer
    Public Tile_Level6 As Integer
    Public Tile_Level7 As Integer

    Public strPathINI As String
    Public strTheProjectName As String
    Public strThe3DSym_Dir As String
    Public strTheSIFFiles_Dir As String
    Public strTheProjectPath As String
    Public insidepanelleft As Integer
    Public outsidepanelleft As Integer
    Public planSymbol2D As String
    Public planName2D As String

    Public PanelColorFrosted As System.Drawing.Color = Color.Lavender
    Public PanelColorBronze As System.Drawing.Color = Color.Tan
    Public panelColorClear As System.Drawing.Color = Color.Azure

    Public TileColorTextLabel() As String
    Public TileColorTextLabelTop() As String

    Public Panel_type As String
    Public PanelTypeBitmap() As Bitmap
    Public strFabricLegend(,) As String
    Public SelectedListIndex As Integer
    Public bPrint As Boolean
    Public TotalPanelType As Integer
    Public Text_Notes(,) As String
    Public SelectedTypes() As String
    Public typeChanged As Boolean
    Public boolCatalogView As Boolean
    Public PMRegistered As Boolean
    Public PreviewPanelType() As String
    Public PreviewPanelTypeDescription() As String
    Public runInsideProjectSpec As Boolean 'flag for running PBPrint Straight from Project Spec form using the print button
    Public PanelBuilderClosed As Boolean
    Public selectedPanelIndex As Integer
    Public PopUpLocation As DragButton.PBDragButton.PanelLocations
End Module
