' Holds the program's shared state as public module variables, which the other modules read and
' write directly instead of passing as parameters. The panel, tile and preview arrays filled here
' are what the part-number builders and the print preview consume. Their contents depend on
' callers setting them in the right order.
Option Explicit On
Module mDeclare

    Public CatalogCode As String = "HAW"
    Public strPathINI As String
    Public strTheProjectName As String
    Public strThe3DSym_Dir As String
    Public strTheSIFFiles_Dir As String
    Public strTheProjectPath As String

    Public STITLE As String = "ProjectPanel for UniGroup TOO"
    Public iniFileName As String = "PPU2"
    Public cColor As New PBComm.cColorACAD
    Public ColorColor(10) As Color
    ''' <summary>
    ''' Declared with (10), so indices 0 to 10 exist. FabricColorLegend reads slots 1 to 10 and
    ''' never uses index 0.
    ''' </summary>
    Public ColorText(10) As String
    ''' <summary>
    ''' cPanel(0) acts as the reference panel. Its power option, frame type and door settings drive
    ''' the suffixes that FindPartNumber_Frame and PartNumber_XXChange produce, whatever panel index
    ''' is being built.
    ''' </summary>
    Public cPanel(4) As cU2Panel

    Public cTile(17) As U2PAD
    Public Tile_Level1 As Short
    Public Tile_Level2 As Short
    Public Tile_Level3 As Short
    Public Tile_Level4 As Short
    Public Tile_Level5 As Short
    Public Tile_Level6 As Short
    Public Tile_Level7 As Short
    Public Tile_Level8 As Short
    Public Tile_Level9 As Short
    Public Tile_Level10 As Short
    Public Tile_Level11 As Short
    Public Tile_Level12 As Short
    Public Tile_Level13 As Short
    Public Tile_Level14 As Short
    Public Tile_Level15 As Short
    Public Tile_Level16 As Short
    Public Tile_Level17 As Short
    Public Tile_Level18 As Short
    Public Tile_Level19 As Short
    Public Tile_Level20 As Short


    Public ShowOptionWindow As Boolean = True


    Public planSymbol2D As String
    Public planName2D As String


    Public strPanelTypeName As String
    Public bmpPanelType As Bitmap
    Public SelectedTypes() As String
    Public Panel_type As String
    Public previewPaneltype() As String
    Public PreviewPanelTypeDescription() As String
    ''' <summary>
    ''' ShowPrintPreview reads these labels from index 1 up to the panel count and joins them with
    ''' semicolons. Index 0 is not read there.
    ''' </summary>
    Public TileColorTextLabel() As String
    Public TileColorTextLabelTop() As String
    Public PanelTypeBitmap() As Bitmap
    Public strFabricLegend(,) As String
    Public SelectedListIndex As Integer
    Public Text_Notes(,) As String
    Public TotalPanelType As Integer
    Public strVersion As String

    Public typeChanged As Boolean
    Public Cancel As Boolean
    Public RunCatalog As Boolean

    Public Captured As Boolean
    Public Outsidepanel(4) As Windows.Forms.Panel
    Public Insidepanel(4) As Windows.Forms.Panel

    Public PMRegistered As Boolean
    Public boolRegistered As Boolean

    Public bPrint As Boolean
    Public runInsideProjectSpec As Boolean
    Public PanelBuilderClosed As Boolean

End Module
