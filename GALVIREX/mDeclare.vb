''' <summary>
''' The public fields here are shared by every form and module of the add-on.
''' </summary>
Module mDeclare
    ' HCPanel
    '
    ' This module is used for ProjectPanel for Compose storage & declare


    Public ShowOptionWindow As Boolean = True
    Public strPathINI As String
    Public strTheProjectName As String
    Public strThe3DSym_Dir As String
    Public strTheSIFFiles_Dir As String
    Public strTheProjectPath As String          '   T:\ModelDb\
    Public CatalogCode As String = "HHN"
    Public runInsideProjectSpec As Boolean = False

    Public Tile_Level1 As Integer
    Public Tile_Level2 As Integer
    Public Tile_Level3 As Integer
    Public Tile_Level4 As Integer
    Public Tile_Level5 As Integer
    Public Tile_Level6 As Integer
    Public Tile_Level7 As Integer
    Public Tile_Level8 As Integer
    Public Tile_Level9 As Integer
    Public Tile_Level10 As Integer
    Public PreviewPanelTypeDescription() As String

    Public planSymbol2D As String
    Public planName2D As String

    Public STITLE As String = "ProjectPanel for Compose"
    Public iniFileName As String = "GALVIREX"
    Public strPanelTypeName As String
    Public bmpPanelType As Bitmap
    Public SelectedTypes() As String
    Public Panel_type As String            'It determines which form continue to show
    Public PreviewPanelType() As String    '(I1i2-i11)(T1i1-10)
    Public TileColorTextLabel() As String
    Public TileColorTextLabelTop() As String
    Public PanelTypeBitmap() As Bitmap
    Public strFabricLegend(,) As String

    Public SelectedListIndex As Integer
    Public bPrint As Boolean
    Public TotalPanelType As Integer   ' Total available standard panel in each project design, max 30
    Public Text_Notes(,) As String
    Public strVersion As String  ' Basic colors text title, can be rename by dealer, don't change Color2, Color4...

    Public cColor As PBComm.cColorACAD = New PBComm.cColorACAD()
    Public Captured As Boolean
    Public boolViewPartNumber As Boolean

    ''' <summary>
    ''' cTile holds exactly 20 tiles. TileToFloor and TileAtBottom scan 0 to 19 and read every slot,
    ''' so each slot must hold a tile.
    ''' </summary>
    Public cPanel(2) As cHCPanel    'pc each inside and outside add to cHCpanel
    Public cTile(0 To 19) As HCPAD

    ''' <summary>
    ''' RGB packs red into the low byte, which FromOle reads back, giving R 104, G 204, B 104.
    ''' </summary>
    Public HC_FABRICGREENCOLOR As System.Drawing.Color = System.Drawing.ColorTranslator.FromOle(RGB(104, 204, 104))
    Public Cancel As Boolean = False                    ' Used by SizeF to clear the mouse cursor change.
    ''' <summary>
    ''' FabricColorLegend reads only entries 1 to 10, so slot 0 is not used by it.
    ''' </summary>
    Public ColorColor(0 To 10) As System.Drawing.Color
    Public ColorText(0 To 10) As String     'ToolTip text
    Public panelTop As Integer
    Public Outsidepanel(2) As System.Windows.Forms.Panel      'HolderUpDown
    Public Insidepanel(2) As System.Windows.Forms.Panel      'HolderUpDown
    Public outsidepanelleft As Integer
    Public insidepanelleft As Integer
    Public boolViewImgOnTile As Boolean
    Public typeChanged As Boolean  ' when make change of type by long press, don't select again.
    Public PMRegistered As Boolean
    Public PanelBuilderClosed As Boolean
    Public Const MaxTiles As Integer = 20
    Public Const MaxPanelSides As Integer = 3
    Public Enum NavigationIndex
        First = 0
    End Enum

End Module
