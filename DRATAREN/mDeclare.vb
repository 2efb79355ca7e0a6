''' <summary>
''' Holds the program-wide shared state for the storage planner: fixed-size arrays of parts bounded
''' by the Maximum constants, running counts and last-index values for each storage side, the
''' current working side and location, and setup values for the next base unit or stanchion kit;
''' other code reads and writes these fields directly, so each count and index must stay within its
''' array's bound.
''' </summary>
Module mDeclare

    '''General Declaration
    ''ReleaseInfo
    Public sTITLE As String = "ProjectPanel for Beside Storage"
    Public strVersion As String
    '''Varible for Set Resize Bar
    Public Const pixelPerInch As Integer = 5
    Public PMRegistered As Boolean

    '''Variable for Generate Documentation
    Public strPathINI As String
    Public strTheProjectName As String
    Public strThe3DSym_Dir As String
    Public strTheSIFFiles_Dir As String
    Public strTheProjectPath As String
    Public strTheMDBPath As String
    Public CatalogCode As String = "RSS" 'Use for service code(variable for project specification
    Public iniFileName As String = "DRATAREN"


    ''' <summary>
    ''' Created when the module is first used, then shared by every caller for the rest of the run.
    ''' </summary>
    Public cmm As PBComm.cComm = New PBComm.cComm
    Public Wait As Boolean = False

    '''Variables for Setup
    Public NewStanchionHeight As StanchionKit.StanchionKitHeights
    Public newStanchionWidth As cStorage.StorageWidth
    '''Variables for BaseUnit
    Public currentBaseTopIndex As Integer = -1


    ''' <summary>
    ''' A Visual Basic array bound is its top index, so each base-unit array holds 10 elements (0 to
    ''' 9) and each stanchion-kit array holds 31 (0 to 30).
    ''' </summary>
    Public Const MaximumOfBaseUnits As Integer = 9
    Public Const MaximumOfStanchionKits As Integer = 30
    Public Const MaximumOfShelf As Integer = 119

    ''' Mtl data for Mini-Catalog
    Public currentBaseIndex As Integer
    Public currentStanchionIndex As Integer
    Public currentHutchShelfIndex As Integer
    Public currentOverheadIndex As Integer

    ''' 3D Variable Declaration
    Public cBase(MaximumOfBaseUnits) As BaseUnit
    Public cBaseTopView(MaximumOfBaseUnits) As BaseUnit
    Public cStorageTop(MaximumOfBaseUnits) As BaseUnitTop
    Public cOverhead(MaximumOfBaseUnits) As Overhead
    Public cFillerPanel(1) As FillerPanel 'No more than two TieTool Filler Panels per model.

    Public cStanchionKit(MaximumOfStanchionKits) As StanchionKit
    Public cStanchionKitTopView(MaximumOfStanchionKits) As StanchionKit
    Public cHutchShelf(MaximumOfStanchionKits) As HutchShelf

    Public MPosition As New Point

    Public APPAttachmentOption As cStorage.AttachmentOptions = cStorage.AttachmentOptions.Attaches_System

    Public AppPlanningModel As cStorage.PlanningModel = cStorage.PlanningModel.InLine

    Public workingOnSide As cStorage.StorageSide = cStorage.StorageSide.Front 'set initial value

    Public workingOnLocation As cStorage.StorageLocations = cStorage.StorageLocations.SideOne

    Public ShowOptionWindow As Boolean = True

    ''' <summary>
    ''' -1 lies outside every array index, so it can act as a no-entry value until a real index is
    ''' stored.
    ''' </summary>
    Public StorageSideOneLastIndex As Integer = -1

    Public StorageSideTwoLastIndex As Integer = -1

    ''' <summary>
    ''' Declares three Integer fields in one statement; each starts at 0.
    ''' </summary>
    Public baseCount, sideOnebaseCount, sideTwobaseCount As Integer

    Public storageTopCount As Integer

    Public stanchionKitCount As Integer


    Public HutchShelfCount As Integer

    Public OverheadCount As Integer

    Public DefinedLength As Double

    Public NewBaseUnit As Boolean 'if it is a new base unit, True

    Public NewBaseUnitWidth As cStorage.StorageWidth

    Public NewBaseUnitWidthType As cStorage.StorageWidthType

    Public NewBaseUnitHigh As cStorage.BaseUnitHeight

    ''' <summary>
    ''' Starts at -1, which no array index can equal.
    ''' </summary>
    Public PreviousBaseIndex As Integer = -1


    'Set shared variables
    Public bmpPanelType As System.Drawing.Bitmap
    Public storageTypeDescription As String
    ''' <summary>
    ''' Declared without a size, so it stays Nothing until an array is assigned.
    ''' </summary>
    Public SelectedTypes() As String
    Public typeChanged As Boolean


    Public Cancel As Boolean

    ''' <summary>
    ''' Four Integer fields declared together, each starting at 0.
    ''' </summary>
    Public storage_Level1, storage_Level2, storage_Level3, storage_Level0 As Integer

    Public PanelBuilderClosed As Boolean

    Public runInsideProjectSpec As Boolean = False
End Module
