''' <summary>
''' The plug-in's globals. The commands, StartApp and the forms read them unqualified, c2DPlan and
''' frmProjectBuilt also as cDeclare.X.
''' </summary>
Public Module cDeclare
    Public InstanceIsRuning As Boolean
    Public planSymbol2D As String
    Public planName2D As String
    Public sTITLE As String
    Public iniFileName As String
    Public boolRegistered As Boolean
    Public strPathWin As String
    Public strPathWinHelp As String
    Public strPathWinSys As String
    Public strINIPath As String
    Public strAPPPath As String
    Public iconicon As Icon
    Public CatalogCode As String
    Public strPanelTypeName As String
    Public strTheProjectName As String
    Public strTheProjectPath As String
    Public strThe3DSym_Dir As String
    Public strTheDrawings_Dir As String
    Public strTheSIFFiles_Dir As String
    Public bmpPanelType As Bitmap
    Public PlanSymbols As Integer
    Public Plan_Symbol() As String
    Public Plan_Name() As String
End Module
