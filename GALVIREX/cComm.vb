' Describes one panel of a panel-building tool as cHCPanel, built on PBComm.cPanelInfo: its type,
' height, power, raceway-cover, sliding-door and top-trim settings, most of them plain properties
' hidden from property grids. Setting Type or pHeight also resets dependent settings, so the order
' in which those setters run matters. Stack-on handling works on the shared cPanel array rather
' than on the instance it is called on. Slot 0 is the base panel that carries StackOnCount and
' TopCap, and slots 1 and 2 hold stack-ons. Heights are kept as PanelHeights values and turned to
' and from text through mPanelInfo.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.FileIO
Imports PBComm
Public Class cHCPanel
    Inherits PBComm.cPanelInfo

    ''' <summary>
    ''' PT_None hides the panel through the Type setter. PT_Stack and PT_GlassStack are the types
    ''' StackOn_Add recolours, and the Type setter has no case for them.
    ''' </summary>
    Enum PanelTypes
        PT_None = 0
        PT_Full = 1
        PT_Glass = 2
        PT_Stack = 3
        PT_GlassStack = 4
        PT_Glass_NoRaceway = 5
        PT_SlidingDoor = 6
        PT_Open = 7
    End Enum

    Enum PanelWidths
        PW_0 = 0
        PW_18 = 18
        PW_24 = 24
        PW_30 = 30
        PW_36 = 36
        PW_42 = 42
        PW_48 = 48
        PW_60 = 60
    End Enum

    
    Public panelPriceLine As cPriceLineInfoStructure.PriceLine
    Public ToptrimPriceLine As cPriceLineInfoStructure.PriceLine

    Public Non_Beltline_Retrofit_Kit As String
    Public Beltline_Retrofit_Kit As String
    Public Data_Blank_Cover As String
    Public Receptacle_Blank_Cover As String


    Public BelowWs_Vertical_Power_Harness As String
    Public Beltline_Vertical_Power_Harness As String
    Public StandingHeight_Vertical_Power_Harness As String

    Public Power_Connetor As String
    Public Single_Gang As String = "VZAP-0000-G"
    Public Hardwire_Power_Kit As String

    ''' <summary>
    ''' Member values are not the numbers in the names: PH_8 is 24 and PH_34 is 73, one above PH_24.
    ''' Code that needs the numeric text goes through mPanelInfo.ConvertPanelHeight_PH_STR, as
    ''' pHeightSTR does, rather than casting the value.
    ''' </summary>
    Enum PanelHeights
        PH_0 = 0
        PH_2 = 6
        PH_8 = 24
        PH_16 = 48
        PH_24 = 72
        PH_34 = 73
        PH_42 = 96
        PH_50 = 120
        PH_58 = 144
        PH_66 = 168
        PH_74 = 192
        PH_82 = 216
    End Enum

    ''' <summary>
    ''' Values do not follow declaration order: Circuit_4_2_2 is 2 and Circuit_4_3_1 is 4, so a
    ''' stored or cast number 2 means the 4_2_2 layout. BeltlinePowerType repeats the same
    ''' numbering.
    ''' </summary>
    Enum BaseRacewayPowerType
        none = 0
        Hardwire = 1
        Circuit_3 = 3
        Circuit_4_2_2 = 2
        Circuit_4_3_1 = 4
    End Enum

    Enum BeltlinePowerType
        none = 0
        Hardwire = 1
        Circuit_3 = 3
        Circuit_4_2_2 = 2
        Circuit_4_3_1 = 4
    End Enum

    Enum SlidingDoorLock
        N
        L
    End Enum

    ''' <summary>
    ''' N is 0, so a panel whose insert was never set reads as N.
    ''' </summary>
    Enum SlidingDoorInsert
        G = 1
        X = 2
        N = 0
    End Enum

    ''' <summary>
    ''' The inside cover starts as "N", while the outside cover field stays Nothing until something
    ''' assigns it. The Type setter fills both covers for open, glass-no-raceway and sliding-door
    ''' panels.
    ''' </summary>
    Private Panel_RacewayCover_In As String = "N"
    ''' <summary>
    ''' These defaults match the colour the Type setter gives a PT_Full panel, which is also the
    ''' default of Panel_Type.
    ''' </summary>
    Private Panel_Color As Color = cColor.panelColordefault
    Private Panel_ColorACAD As String = "008"

    Private Panel_Index As Short
    Private Panel_IsStackOn As Boolean


    Private Panel_Height As PanelHeights = PanelHeights.PH_34
    Private Panel_PartNumber As String = ""
    Private Panel_Type As PanelTypes = PanelTypes.PT_Full


    ''' <summary>
    ''' Starts the total height at PH_34 with its text 34, so pHeightTotal and pHeightTotalSTR agree
    ''' before any setter runs.
    ''' </summary>
    Public Sub New()
        mPanelInfo.TotalHeight = PanelHeights.PH_34
        mPanelInfo.TotalHeightSTR = 34
        Panel_WorkHeightPower = False
    End Sub
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property pBelowWorksurfaceCutout As String
        Get
            ' Uses the same O/N letters as the raceway-cover properties.
            If pBelowWorksurface = True Then Return "O" Else Return "N"
        End Get
    End Property


    <System.ComponentModel.Browsable(False)> _
    Public Property pBeltlinePowerType As BeltlinePowerType
        Get
            Return panel_BeltlinePowerType
        End Get
        Set(ByVal value As BeltlinePowerType)
            panel_BeltlinePowerType = value
        End Set
    End Property

    Private Panel_BaseRacewayPowerType As BaseRacewayPowerType
    Private Panel_BeltlinePowerType As BeltlinePowerType

    <System.ComponentModel.Browsable(False)> _
    Public Property pRacewayPowerType As BaseRacewayPowerType
        Get
            Return panel_BaseRacewayPowerType
        End Get
        Set(ByVal value As BaseRacewayPowerType)
            Panel_BaseRacewayPowerType = value
        End Set
    End Property


    Private Panel_RacewayPower As String
    <System.ComponentModel.Browsable(False)> _
    Public Property pRacewayPower As String
        Get
            Return panel_RacewayPower
        End Get
        Set(ByVal value As String)
            panel_RacewayPower = value
        End Set
    End Property

    Private Panel_RacewayCover_Out As String
    <System.ComponentModel.Browsable(False)> _
    Public Property pRacewayCover_Outside As String
        Get
            Return panel_RacewayCover_Out
        End Get
        Set(ByVal value As String)
            panel_RacewayCover_Out = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    Public Property pRacewayCover_Inside As String
        Get
            Return panel_RacewayCover_In
        End Get
        Set(ByVal value As String)
            panel_RacewayCover_In = value
        End Set
    End Property

    Private Panel_BeltlinePower As String
    <System.ComponentModel.Browsable(False)> _
    Public Property pBeltlinePower As String
        Get
            Return panel_BeltlinePower
        End Get
        Set(ByVal value As String)
            panel_BeltlinePower = value
        End Set
    End Property

    Private Panel_AcousticalLevel As String
    Private Panel_BeltlineHeight As Boolean
    Private Panel_StandingHeight As Boolean
    Private Panel_BelowWorksurface As Boolean

    Private Panel_WorkHeightPower As Boolean
    Dim Panel_SlidingDoorInsert As SlidingDoorInsert
    Dim Panel_SlidingDoorLock As SlidingDoorLock
    Dim Panel_SlidingDoorHandRight As Boolean


    <System.ComponentModel.Browsable(False)> _
    Public Property pBeltlineHeight As Boolean
        Get
            Return Panel_BeltlineHeight
        End Get
        Set(ByVal value As Boolean)
            Panel_BeltlineHeight = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property pStandingHeight As Boolean
        Get
            Return Panel_StandingHeight
        End Get
        Set(ByVal value As Boolean)
            Panel_StandingHeight = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property pBelowWorksurface As Boolean
        Get
            Return Panel_BelowWorksurface
        End Get
        Set(ByVal value As Boolean)
            Panel_BelowWorksurface = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property pAcousticalLevel As String
        Get
            Return panel_AcousticalLevel
        End Get
        Set(ByVal value As String)
            panel_AcousticalLevel = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property pSlidingDoorInsert As SlidingDoorInsert
        Get
            Return panel_SlidingDoorInsert
        End Get
        Set(ByVal value As SlidingDoorInsert)
            panel_SlidingDoorInsert = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property pSlidingDoorLocking As SlidingDoorLock
        Get
            Return panel_SlidingDoorLock
        End Get
        Set(ByVal value As SlidingDoorLock)
            panel_SlidingDoorLock = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property pSlidingDoorHandRight As Boolean
        Get
            Return panel_SlidingDoorHandRight
        End Get
        Set(ByVal value As Boolean)
            panel_SlidingDoorHandRight = value
        End Set
    End Property

    Dim Panle_TopCapPartnumber As String
    <System.ComponentModel.Browsable(False)> _
    Public Property pTopcapPN As String
        Get
            Return Panle_TopCapPartnumber
        End Get
        Set(ByVal value As String)
            Panle_TopCapPartnumber = value
        End Set
    End Property

    Dim Panel_TopTrim_Option As Boolean
    <System.ComponentModel.Browsable(False)> _
    Public Property TopTrimOptionComplete As Boolean
        Get
            Return Panel_TopTrim_Option
        End Get
        Set(ByVal value As Boolean)
            Panel_TopTrim_Option = value
        End Set
    End Property

    Dim Panel_BelowWorksurfaceCutout As String

    Public Property pHeight As PanelHeights
        Get
            Return Panel_Height
        End Get
        Set(ByVal value As PanelHeights)
            Panel_Height = value
            ' Only open and full panels at PH_34 lose beltline power here. The check reads the
            ' current Type, so assign Type before pHeight, as StackOn_Add does; a type change made
            ' afterwards will not clear it. Example: a PT_Full panel set to PH_34 ends with
            ' beltline type none and power "N", while the same height on PT_Glass keeps its
            ' beltline type.
            If (Me.Type = PanelTypes.PT_Open Or Me.Type = PanelTypes.PT_Full) And Panel_Height = PanelHeights.PH_34 Then
                pBeltlinePowerType = BeltlinePowerType.none
                pBeltlinePower = "N"
            End If
        End Set

    End Property

    Public ReadOnly Property pHeightSTR As String
        Get
            Return mPanelInfo.ConvertPanelHeight_PH_STR(Panel_Height)
        End Get
    End Property


    <System.ComponentModel.Browsable(False)> _
    Public Property pHeightTotal As PanelHeights
        Get
            Return mPanelInfo.TotalHeight
        End Get
        Set(ByVal value As PanelHeights)
            ' Writes the text form first and the enum second, so both total-height fields describe
            ' the same height. Use this setter to change them together.
            mPanelInfo.TotalHeightSTR = mPanelInfo.ConvertPanelHeight_PH_STR(value)
            mPanelInfo.TotalHeight = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property pHeightTotalSTR As String
        Get
            Return mPanelInfo.TotalHeightSTR
        End Get
        Set(ByVal value As String)
            ' The assigned value is not stored. A message box is shown instead and the total
            ' height stays as it was; change pHeightTotal, which updates this text too.
            MsgBox("The property 'pHeightTotalSTR' is Read-Only." & Chr(13) & _
            "Use the 'pHeightTotalSTR' property instead.", MsgBoxStyle.Exclamation, "  Can't Modify Property")
        End Set
    End Property

    Public Property Type As PanelTypes
        Get
            Return Panel_Type
        End Get
        Set(ByVal Value As PanelTypes)
            Panel_Type = Value
            ' PT_None hides the panel, and every other type makes it visible again.
            If Panel_Type = PanelTypes.PT_None Then Visible = False Else Visible = True

            ' Each case overwrites settings a user may already have chosen. PT_Stack and
            ' PT_GlassStack match no case, so they keep the previous colour and power settings
            ' until StackOn_Add sets their colour.
            Select Case Panel_Type
                Case PanelTypes.PT_Full
                    PanelColor = cColor.panelColordefault
                    Panel_ColorACAD = "008"
                Case PanelTypes.PT_Open
                    PanelColor = cColor.panelColordefault
                    Panel_ColorACAD = "008"
                    ' Open panels get "O" for both raceway covers and no raceway power.
                    pRacewayPower = "N"
                    pRacewayCover_Inside = "O"
                    pRacewayCover_Outside = "O"
                    pRacewayPowerType = BaseRacewayPowerType.none
                Case PanelTypes.PT_Glass
                    PanelColor = cColor.tileColorGlazed
                    Panel_ColorACAD = "131"
                    ' Glass keeps its raceway settings but loses beltline power and the acoustical
                    ' level.
                    pBeltlinePower = "N"
                    pAcousticalLevel = "N"
                Case PanelTypes.PT_Glass_NoRaceway, PanelTypes.PT_SlidingDoor
                    PanelColor = cColor.tileColorGlazed
                    Panel_ColorACAD = "131"
                    pBeltlinePower = "N"
                    pAcousticalLevel = "N"
                    ' These two types drop all raceway and beltline power and both covers.
                    pRacewayCover_Inside = "N"
                    pRacewayCover_Outside = "N"
                    pRacewayPower = "N"
                    pRacewayPowerType = BaseRacewayPowerType.none
                    pBeltlinePowerType = BeltlinePowerType.none


            End Select
        End Set
    End Property

    ''' <summary>
    ''' Works on cPanel(0) and its stack-on slots, whatever instance it is called on. At most two
    ''' stack-ons are allowed: once the count is 2, the call returns with nothing changed.
    ''' </summary>
    Public Sub StackOn_Add(ByVal StackOnHeight As PanelHeights, ByVal PanelType As PanelTypes)
        Dim StackOnIndex As Integer
        Dim heightTemp As PanelHeights = StackOnHeight
        If cPanel(0).StackOnCount = 2 Then Exit Sub

        ' The count goes up before it is used as the slot index, so the first stack-on lands in
        ' slot 1 and the second in slot 2, and slot 0 stays the base.
        cPanel(0).StackOnCount = cPanel(0).StackOnCount + 1
        StackOnIndex = cPanel(0).StackOnCount
        ' Type is set before height so the pHeight setter sees the new type. The part number is
        ' looked up with width "xx", the same width text the property grid shows.
        cPanel(StackOnIndex).Type = PanelType
        cPanel(StackOnIndex).pHeight = heightTemp
        cPanel(StackOnIndex).PartNumber = mPanelInfo.FindPartNumber_Panel(PanelType, mPanelInfo.ConvertPanelHeight_PH_STR(heightTemp), "xx")

        ' A glass stack-on switches a steel top cap from HS to HG, and a PT_Stack stack-on does
        ' the reverse. No cap (N) and other cap codes are left as they are.
        If PanelType = PanelTypes.PT_GlassStack Then
            If cPanel(0).TopCap <> "N" Then
                If cPanel(0).TopCap = "HS" Then
                    cPanel(0).TopCap = "HG"
                End If
            End If

            ' The colour is set on cPanel(StackOnIndex), not on this instance.
            cPanel(StackOnIndex).PanelColor = cColor.tileColorGlazed
            ' Panel_ColorACAD is private, but it can be set on another instance because this code
            ' is inside the same class.
            cPanel(StackOnIndex).Panel_ColorACAD = "131"
        ElseIf PanelType = PanelTypes.PT_Stack Then
            If cPanel(0).TopCap <> "N" Then
                If cPanel(0).TopCap = "HG" Then
                    cPanel(0).TopCap = "HS"
                End If
            End If
            cPanel(StackOnIndex).PanelColor = cColor.panelColordefault
            cPanel(StackOnIndex).Panel_ColorACAD = "008"
        End If

        ' The top cap part number is recomputed on every call that gets past the limit check, even
        ' when the cap code did not change. A PanelType other than the two stack kinds is still
        ' counted and gets a part number, but no colour or cap change.
        cPanel(0).pTopcapPN = mPanelInfo.PanelTopCapPartnumber(cPanel(0).TopCap)


    End Sub


    Public Function Find_TotalHeight_StackOns() As PanelHeights
        Dim totalstackonHeight As Short
        ' Adds only the slots up to cPanel(0).StackOnCount, so an unused slot is not counted.
        totalstackonHeight = CShort(cPanel(0).Find_TotalHeight_StackOnsSTR())
        ' The summed text is parsed to Short and mapped back to a PanelHeights value. Example: if
        ' slots 1 and 2 report 8 and 16, the sum 24 is what gets converted.
        Return mPanelInfo.ConvertPanelHeight_STR_PH(totalstackonHeight)
    End Function

    Public Function Find_TotalHeight_StackOnsSTR() As String


        Dim i As Integer
        Dim totalstackonHeight As Short
        ' Loops over slots up to this instance's StackOnCount, so the result is meaningful when
        ' called on cPanel(0). With no stack-ons the loop is skipped and 0 is returned. A
        ' pHeightSTR that is not a whole number makes CShort throw.
        For i = 1 To Me.StackOnCount
            totalstackonHeight += CShort(cPanel(i).pHeightSTR)
        Next
        ' The Short becomes text through an implicit conversion, which Option Strict Off allows.
        Return totalstackonHeight


    End Function

End Class


Public Class Class1


End Class
