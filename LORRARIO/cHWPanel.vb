' Models one partition panel for the builder: its height, type, colors, power and raceway options,
' topper, canopy and door settings, most kept in private fields behind properties. Setting Type or
' Topper recomputes PanelColor and copies it to both InsidePanel_Color and OutsidePanel_Color, so
' any side colors set earlier are replaced; set the type first and adjust the side colors
' afterwards. Stack-ons live in the cPanel collection: cPanel(0).StackOnCount holds how many there
' are and slots 1 to 7 hold them. StackOn_Add fills the next slot and Find_TotalHeight_StackOnsSTR
' sums their heights.
Imports LORRARIO.mPanelBuilder
Imports PBComm.cComm
Imports PBComm.cPriceLineInfoStructure
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DragButton
Imports PBComm

Public Class cHWPanel
    Inherits cPanelInfo
    Public panelPriceLine As PriceLine

    Public NRCOption As PBComm.cSifDataStructure.SIFDataStructure

    Public NRCON_Counter As Integer
    Public NRCGtable_Counter As Integer
    Public NRCON_Level() As Integer
    

    Public NRCOptions As String
    Public NRCOptiondescriptions As String
    Public NRCOptionComplete As Boolean

    ''' <summary>
    ''' Both side colors are overwritten whenever Type or Topper is assigned; FrameFabricColor edits
    ''' them one side at a time afterwards.
    ''' </summary>
    Public OutsidePanel_Color As Color
    Public InsidePanel_Color As Color

    Private Panel_Index As Short
 
    Private Panel_IsStackOn As Boolean
  
    Private Panel_Height As cHWPanel.PanelHeights = PanelHeights.PH_32
    Private Panel_PartNumber As String = ""
   
    ''' <summary>
    ''' The field initializer assigns PT_Monolithic directly, bypassing the Type setter, so Visible
    ''' and the panel colors are not set until Type is assigned.
    ''' </summary>
    Private Panel_Type As cHWPanel.PanelTypes = PanelTypes.PT_Monolithic
   
    Private Panel_RacewayPower As cHWPanel.PowerTypes
    Private Panel_BeltlinePower As String
  


    Private Panel_RacewayCover_Out As String
    Private Panel_RacewayCover_In As String

    Private Panel_AcousticalLevel As String


    Private Panel_BeltlineHeight As Boolean
    Private Panel_StandingHeight As Boolean
    Private Panel_BelowWorksurface As Boolean
    Private Panel_WorkHeightPower As Boolean
    Private Panel_SlidingDoorHandRight As Boolean
    Private Panle_TopCapPartnumber As String

    Private Panel_TopTrim_Option As Boolean

    ''' <summary>
    ''' Each member's value is twice the number in its name, for example PH_32 = 64 and PH_115 =
    ''' 230; members are not listed in value order, since PH_74 comes before PH_69.
    ''' </summary>
    Public Enum PanelHeights
        PH_0 = 0
        PH_6 = 12
        PH_10 = 20
        PH_16 = 32
        PH_24 = 48
        PH_32 = 64
        PH_42 = 84
        PH_48 = 96
        PH_53 = 106
        PH_58 = 116
        PH_64 = 128
        PH_74 = 148
        PH_69 = 138
        PH_80 = 160
        PH_96 = 192
        PH_112 = 224
        PH_115 = 230
        PH_128 = 256
    End Enum

    ''' <summary>
    ''' Values are explicit, so PT_Door is 6 even though it is listed after PT_Canopy = 7.
    ''' </summary>
    Public Enum PanelTypes
        PT_None = 0
        PT_Super = 1
        PT_Monolithic = 2
        PT_GlassPanel = 3
        PT_StackOn = 4
        PT_Topper = 5
        PT_Canopy = 7
        PT_Door = 6
    End Enum

    ''' <summary>
    ''' Members after the first take the next integer, so A = 2; W and R below likewise equal 2.
    ''' </summary>
    Public Enum DoorPanelHandle
        K = 1
        A
    End Enum
    Public Enum DoorPanelSurface
        L = 1
        W
    End Enum
    Public Enum DoorPanelSwing
        L = 1
        R
    End Enum

    Private Panel_Canopy As Boolean
    Private Panel_Structural_CrossBar As Boolean


    Public CrosBarKit_PN As Boolean
    Public DoorSwing As DoorPanelSwing
    Public DoorSurface As DoorPanelSurface
    Public DoorHandle As DoorPanelHandle


    Private Panel_Topper As Boolean

    Public Property TopTrimOptionComplete() As Boolean
        Get
            TopTrimOptionComplete = Panel_TopTrim_Option
        End Get
        Set(ByVal value As Boolean)
            Panel_TopTrim_Option = value
        End Set
    End Property

    ''' <summary>
    ''' Setting it to True clears CrosBarKit_PN, so this setter never leaves both flags True;
    ''' setting it to False leaves CrosBarKit_PN as it was.
    ''' </summary>
    <Browsable(False)> Public Property StructuralCrossBar_PN() As Boolean
        Get
            StructuralCrossBar_PN = Panel_Structural_CrossBar
        End Get
        Set(ByVal value As Boolean)
            Panel_Structural_CrossBar = value
            If Panel_Structural_CrossBar Then
                CrosBarKit_PN = False
            End If
        End Set
    End Property



    Public Enum AttachTopperType
        AT_Fabric = 1
        AT_Translucent
    End Enum

    Public Enum CanopyLocation
        Outside = 1
        Inside
    End Enum

    ''' <summary>
    ''' Not initialized, so it starts at 0, which is neither AT_Fabric nor AT_Translucent; until
    ''' Topper is assigned, the Type setter gives a topper the glazed color.
    ''' </summary>
    Private topper_type As AttachTopperType
    Private canopy_side As CanopyLocation
    <Browsable(False)> Public Property Topper() As AttachTopperType
        Get
            Topper = topper_type

        End Get
        Set(ByVal value As AttachTopperType)
            topper_type = value
            ' A value outside the two members leaves PanelColor unchanged, but the current
            ' PanelColor is still copied to both sides below.
            If topper_type = AttachTopperType.AT_Fabric Then
                PanelColor = cColor.tileColorOpen

            ElseIf topper_type = AttachTopperType.AT_Translucent Then
                PanelColor = cColor.tileColorGlazed
            End If

            OutsidePanel_Color = PanelColor
            InsidePanel_Color = PanelColor

        End Set
    End Property


    <Browsable(False)> Public Property CanopySide() As CanopyLocation
        Get
            CanopySide = canopy_side

        End Get
        Set(ByVal value As CanopyLocation)
            canopy_side = value

        End Set
    End Property

    <Browsable(False)> Public Property AttachTopper() As Boolean
        Get
            AttachTopper = Panel_Topper
        End Get
        Set(ByVal value As Boolean)
            Panel_Topper = value

        End Set
    End Property


    <Browsable(False)> Public Property AttachCanopy() As Boolean
        Get
            AttachCanopy = Panel_Canopy
        End Get
        Set(ByVal value As Boolean)
            Panel_Canopy = value

        End Set
    End Property

    Public Property pHeight() As PanelHeights
        Get
            pHeight = Panel_Height
        End Get
        Set(ByVal value As PanelHeights)
            Panel_Height = value
        End Set
    End Property

    <Browsable(False)> _
    Public ReadOnly Property pHeightSTR() As String
        Get
            pHeightSTR = ConvertPanelHeight_PH_STR(Panel_Height)
        End Get

    End Property

    <Browsable(False)> _
    Public Property pHeightTotal() As PanelHeights
        Get
            pHeightTotal = TotalHeight
        End Get
        Set(ByVal value As PanelHeights)
            ' The string form is updated together with the enum, so TotalHeightSTR and TotalHeight
            ' stay in step when they are changed through this property.
            TotalHeightSTR = ConvertPanelHeight_PH_STR(value)
            TotalHeight = value
        End Set
    End Property

    <Browsable(False)> _
    Public Property pHeightTotalSTR() As String
        Get
            pHeightTotalSTR = TotalHeightSTR

        End Get
        Set(ByVal value As String)
            ' Assignment is rejected: the value is discarded and a warning box appears, so
            ' TotalHeightSTR changes only through pHeightTotal.
            MsgBox("The property 'pHeightTotalSTR' is Read-Only." & Chr(13) & "Use the 'pHeightTotalSTR' property instead.", MsgBoxStyle.Exclamation, "  Can't Modify Property")
        End Set

    End Property

    Public Property Type() As PanelTypes
        Get
            Type = Panel_Type
        End Get
        Set(ByVal value As PanelTypes)
            Panel_Type = value
            ' Only PT_None hides the panel; every other type, including PT_StackOn, makes it
            ' visible.
            If Panel_Type = PanelTypes.PT_None Then
                Visible = False
            Else
                Visible = True
            End If

            ' PT_StackOn and PT_None fall to Case Else and get the default color, the same as
            ' PT_Super. Example: assigning PT_Topper while Topper is still 0 gives
            ' tileColorGlazed, and both side colors become that color.
            Select Case Panel_Type
                Case cHWPanel.PanelTypes.PT_Super
                    PanelColor = cColor.panelColordefault
                Case cHWPanel.PanelTypes.PT_GlassPanel
                    PanelColor = cColor.tileColorGlazed
                Case cHWPanel.PanelTypes.PT_Monolithic
                    PanelColor = cColor.tileColorFabric
                Case cHWPanel.PanelTypes.PT_Door
                    PanelColor = cColor.tileColorWood
                Case cHWPanel.PanelTypes.PT_Canopy
                    PanelColor = Color.Silver
                Case cHWPanel.PanelTypes.PT_Topper
                    If Topper = cHWPanel.AttachTopperType.AT_Fabric Then
                        PanelColor = cColor.tileColorOpen
                    Else
                        PanelColor = cColor.tileColorGlazed
                    End If
                Case Else
                    PanelColor = cColor.panelColordefault
            End Select
            OutsidePanel_Color = PanelColor
            InsidePanel_Color = PanelColor

        End Set

    End Property


    ''' <summary>
    ''' Members are numbered from 0 in order, so an unset Panel_RaceWayCover reads as NRC_OrdSep,
    ''' not None.
    ''' </summary>
    Public Enum NoRaceWayCover
        NRC_OrdSep
        NRC_NonePower
        NRC_PowerIn
        NRC_PowerOut
        NRC_PowerTwo
        NRC_PowerSingleGangIn
        NRC_PowerSingleGangOut
        NRC_PowerSingleGangTwo
        NRC_PowerInfoIn
        NRC_PowerInfoOut
        NRC_PowerInfoTwo
        None
    End Enum

    Private Panel_RaceWayCover As NoRaceWayCover
    <Browsable(False)> Public Property Base_RacewayCover() As NoRaceWayCover
        Get
            Base_RacewayCover = Panel_RaceWayCover
        End Get
        Set(ByVal value As NoRaceWayCover)
            Panel_RaceWayCover = value
        End Set
    End Property

    ''' <summary>
    ''' Implicit and explicit values are mixed: PW_None is 0 and PW_OpenBase follows
    ''' PW_NonePoweredNYPA = 2 to become 3, while the circuit members carry explicit values listed
    ''' out of numeric order. An unset Panel_RacewayPower reads as PW_None.
    ''' </summary>
    Public Enum PowerTypes
        PW_None
        PW_NonePoweredNYPA = 2
        PW_OpenBase
        PW_Hardwire = 18

        PW_3Circuit = 1
        PW_3CirCuitNRC = 4
        PW_3CircuitNYC = 6
        PW_3CircuitNYPA = 7
        PW_4Circuit22 = 10
        PW_4Circuit22NYC = 11
        PW_4Circuit22NYPA = 12
        PW_4Circuit22NRC = 13
        PW_4Circuit31 = 14
        PW_4Circuit31NYC = 15
        PW_4Circuit31NYPA = 16
        PW_4Circuit31NRC = 17


    End Enum
    <Browsable(False)> Public Property Base_PowerType() As PowerTypes
        Get
            Base_PowerType = Panel_RacewayPower
        End Get
        Set(ByVal value As PowerTypes)
            Panel_RacewayPower = value
        End Set
    End Property


    ''' <summary>
    ''' Numbered from 0, so an unset FTCType is FT_Canceled.
    ''' </summary>
    Public Enum FTCTypes
        FT_Canceled
        FT_Fbrc_Fbrc
        FT_Wood_Wood
        FT_Open_Open
        FT_Fbrc_Wood
        FT_Wood_Fbrc
    End Enum
    Public FTCType As FTCTypes

    Public NRCPartnumber As String

    ''' <summary>
    ''' Always counts on cPanel(0), whichever instance it is called on, and does nothing once seven
    ''' stack-ons exist. Example: with StackOnCount 2 the count becomes 3 and cPanel(3) receives the
    ''' type and height; assigning Type there also resets that slot's visibility and colors.
    ''' </summary>
    Public Sub StackOn_Add(ByVal StackOnHeight As cHWPanel.PanelHeights, ByVal PanelType As cHWPanel.PanelTypes)
        If cPanel(0).StackOnCount = 7 Then
            Exit Sub
        End If
        Dim t As Integer
        cPanel(0).StackOnCount += 1
        t = cPanel(0).StackOnCount
        cPanel(t).Type = PanelType
        cPanel(t).pHeight = StackOnHeight
    End Sub

    ''' <summary>
    ''' Loops over this instance's own StackOnCount, so it agrees with StackOn_Add only when called
    ''' on cPanel(0). Each slot's height string must convert to Short through CShort, or the call
    ''' throws; with no stack-ons the loop is skipped and the Short sum 0 is returned as "0".
    ''' </summary>
    Public Function Find_TotalHeight_StackOnsSTR() As String
        Dim i As Integer
        Dim heightSum As Short

        For i = 1 To StackOnCount
            heightSum += CShort(cPanel(i).pHeightSTR)
        Next

        Find_TotalHeight_StackOnsSTR = heightSum
    End Function




End Class
