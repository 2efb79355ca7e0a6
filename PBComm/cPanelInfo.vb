''' <summary>
''' What every product's panel holds, whatever the product: its place, part number, state, stack-ons
''' and top cap, colour, and the catalog options of the frame and of the top trim with their counters.
''' The builders' panel classes (cU2Panel, cHCPanel, cHWPanel) inherit it and add their own parts.
''' </summary>
Public Class cPanelInfo

    Public Index As Short
    Public PartNumber As String = ""
    Public TypeDescription As String = ""
    Public Complete As Boolean
    ''' <summary>A panel is hidden until the builder places it.</summary>
    Public Visible As Boolean

    Public PanelColor As Color
    Public PanelACADColor As String = ""

    Public DoorKnob As Boolean
    Public DoorSwingRight As Boolean

    Public StackOnCount As Short
    Public StackOnTop As Integer
    Public TopCap As String = ""

    ''' <summary>The frame's catalog options: the part read from the catalog, how many option
    ''' groups it has, how many are chosen, and the level of each chosen one (1-based).</summary>
    Public sifData As cSifDataStructure.SIFDataStructure
    Public GTable_Counter As Integer
    Public FrameON_Counter As Integer
    Public FrameON_Level() As Integer
    Public FrameOptions As String = ""
    Public FrameOptionDescriptions As String = ""

    ''' <summary>The same for the top trim.</summary>
    Public TopTrimOption As cSifDataStructure.SIFDataStructure
    Public TopTrim_Gtable_Counter As Integer
    Public TopTrimON_Counter As Integer
    Public TopTrimON_Level() As Integer
    Public TopTrimOptions As String = ""
    Public TopTrimOptiondescriptions As String = ""

End Class
