''' <summary>
''' Panel record extending PBComm.cPanelInfo with frame type, heights, power option, raceway cover,
''' glass add-on colour and insert counts. Each value sits in a private field behind a property. The
''' nested enums fix the integer codes these properties take. Only the raceway cover setter has
''' logic: it depends on the power option already stored, so pPowerOption must be assigned before
''' pPortedRaceWayCover. Changing the power later does not re-check the cover.
''' </summary>
Public Class cU2Panel
    Inherits PBComm.cPanelInfo

    ''' <summary>
    ''' Base_None is 0 and the rest count up by one, so Laminate is 9.
    ''' </summary>
    Public Enum FrameTypes As Integer
        Base_None = 0
        Core
        Monolithic
        Segmented
        FullHeight
        Glazed
        Door
        AddOn_Fabric
        AddOn_Glazed
        Laminate

    End Enum
    ''' <summary>
    ''' Each value equals the number in its name, for example PW_42 = 42.
    ''' </summary>
    Public Enum PanelWidths As Integer
        PW_0 = 0
        PW_24 = 24
        PW_30 = 30
        PW_36 = 36
        PW_42 = 42
        PW_48 = 48
        PW_60 = 60
    End Enum

    ''' <summary>
    ''' Values do not equal the number in the name. Apart from PH_0 = 1, each is 15 for every 8 of
    ''' that number, for example PH_48 = 90 and PH_80 = 150.
    ''' </summary>
    Public Enum PanelHeights As Integer
        PH_0 = 1
        PH_8 = 15
        PH_16 = 30
        PH_32 = 60
        PH_40 = 75
        PH_48 = 90
        PH_56 = 105
        PH_64 = 120
        PH_72 = 135
        PH_80 = 150
    End Enum
    ''' <summary>
    ''' Codes run from 0 to 9 in declaration order.
    ''' </summary>
    Public Enum PortedRaceWayCover As Integer
        NoPower_NoRaceway = 0
        OneInfoInSide
        OneInfoOutSide
        OneInfoTwoSide
        TwoInfoInSide
        TwoInfoOutSide
        TwoInfoTwoSide
        OneOutletInSide
        OneOutletOutSide
        OneOutletTwoSide

    End Enum
    ''' <summary>
    ''' Codes are explicit and not in declaration order. Non_power_no_raceway is 6, between
    ''' Circuit_6_NRC (5) and Circuit_3_NYC (7), so renumbering or reordering would change stored
    ''' codes.
    ''' </summary>
    Public Enum PowerOption As Integer
        None_Option = 0
        Non_power_with_raceway = 1
        Non_power_no_raceway = 6
        Circuit_3 = 2
        Circuit_6 = 3
        Circuit_3_NRC = 4
        Circuit_6_NRC = 5
        Circuit_3_NYC = 7
        Circuit_3_NYPA = 8
        Circuit_6_NYC = 9
        Circuit_6_NYPA = 10
        Circuit_4_22 = 11
        Circuit_4_22_NYC = 12
        Circuit_4_22_NYPA = 13
        Circuit_4_22_NRC = 14
        Circuit_4_31 = 15
        Circuit_4_31_NYC = 16
        Circuit_4_31_NYPA = 17
        Circuit_4_31_NRC = 18
        Hardwire = 19
    End Enum
    ''' <summary>
    ''' Codes run from 0 for Non_Color to 6 for VerticalMoire.
    ''' </summary>
    Public Enum GlassAddOnSubType As Integer
        Non_Color = 0
        Clear
        Frosted
        Bronzed
        EnglishReeded
        ChecksMix
        VerticalMoire
    End Enum

    Public panelPriceLine As PBComm.cPriceLineInfoStructure.PriceLine
    Private Frm_Index As Short = 4
    Private Frm_TwoSidesPrtMonolithic As Boolean
    Private Frm_PartNumber As String
    Private Frm_Heights As PanelHeights
    Private Frm_TotalHeight As Integer
    Private AddOnCount As Short
    Private AddOn_Top As Integer
    Private AddOn_Heights As Integer

    Private Frm_Type As FrameTypes
    ''' <summary>
    ''' Defaults to Non_power_with_raceway, so a raceway cover assigned before any power option is
    ''' always stored as NoPower_NoRaceway.
    ''' </summary>
    Private Frm_Power As PowerOption = PowerOption.Non_power_with_raceway
    Private Door_SwingRight As Boolean
    Private Door_HandleKnob As Boolean
    Private Ported_Raceway As PortedRaceWayCover
    Private AddOn_Glazed_Color As GlassAddOnSubType
    Private numberOfUpInsert_outside As Short
    Private numberOfUpInsert_inside As Short

    Public Property pNumberOfUpInsert_outside() As Short
        Get
            pNumberOfUpInsert_outside = numberOfUpInsert_outside
        End Get
        Set(ByVal value As Short)
            numberOfUpInsert_outside = value
        End Set
    End Property
    Public Property pNumberOfUpInsert_inside() As Short
        Get
            pNumberOfUpInsert_inside = numberOfUpInsert_inside
        End Get
        Set(ByVal value As Short)
            numberOfUpInsert_inside = value
        End Set
    End Property
    Public Property pGlassAddOnSub() As GlassAddOnSubType
        Get
            pGlassAddOnSub = AddOn_Glazed_Color
        End Get
        Set(ByVal value As GlassAddOnSubType)
            AddOn_Glazed_Color = value
        End Set
    End Property
    ''' <summary>
    ''' The value stored depends on Frm_Power at the moment of assignment.
    ''' </summary>
    Public Property pPortedRaceWayCover() As PortedRaceWayCover
        Get
            pPortedRaceWayCover = Ported_Raceway
        End Get
        Set(ByVal value As PortedRaceWayCover)
            Ported_Raceway = value
            'this is in place to avoid the incoming PortedRaceway value that is not usable.
            If Frm_Power = PowerOption.None_Option Or Frm_Power = PowerOption.Non_power_with_raceway Or _
                Frm_Power = PowerOption.Circuit_3 Or Frm_Power = PowerOption.Circuit_6 Or _
                Frm_Power = PowerOption.Circuit_4_22 Or Frm_Power = PowerOption.Circuit_4_31 Or _
                Frm_Power = PowerOption.Circuit_3_NYC Or Frm_Power = PowerOption.Circuit_3_NYPA Or _
                Frm_Power = PowerOption.Circuit_6_NYC Or Frm_Power = PowerOption.Circuit_6_NYPA Or _
                Frm_Power = PowerOption.Circuit_4_22_NYC Or Frm_Power = PowerOption.Circuit_4_22_NYPA Or _
                Frm_Power = PowerOption.Circuit_4_31_NYC Or Frm_Power = PowerOption.Circuit_4_31_NYPA Then
                ' Reached for none, Non_power_with_raceway, and every plain, NYC and NYPA circuit.
                ' For example, with Circuit_3, a value of TwoInfoInSide is stored as
                ' NoPower_NoRaceway.
                Ported_Raceway = PortedRaceWayCover.NoPower_NoRaceway
            Else
                ' Kept only for Non_power_no_raceway, the NRC circuits, Hardwire, or a code
                ' outside the enum. For example, with Circuit_6_NRC, TwoInfoInSide stays as given.
                Ported_Raceway = value
            End If

        End Set
    End Property

    Public Property pPowerOption() As PowerOption
        Get
            pPowerOption = Frm_Power
        End Get
        Set(ByVal value As PowerOption)
            ' Assigning the power option does not revisit Ported_Raceway, so a cover cleared
            ' earlier stays cleared.
            Frm_Power = value
        End Set
    End Property


    Public Property pAddOnHeights() As Integer
        Get
            pAddOnHeights = AddOn_Heights
        End Get
        Set(ByVal value As Integer)
            AddOn_Heights = value
        End Set
    End Property

    Public Property pType() As FrameTypes
        Get
            pType = Frm_Type
        End Get
        Set(ByVal value As FrameTypes)
            Frm_Type = value
        End Set
    End Property

    ''' <summary>
    ''' Holds a PanelHeights code, not a height. pPanelTotalHeight is a separate integer, and
    ''' neither setter updates the other.
    ''' </summary>
    Public Property pPanelHeight() As PanelHeights
        Get
            pPanelHeight = Frm_Heights
        End Get
        Set(ByVal value As PanelHeights)
            Frm_Heights = value
        End Set
    End Property

    Public Property pPanelTotalHeight() As Integer
        Get
            pPanelTotalHeight = Frm_TotalHeight
        End Get
        Set(ByVal value As Integer)
            Frm_TotalHeight = value
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of pType; nothing here checks that the frame is Monolithic.
    ''' </summary>
    Public Property TwoSidesPortMonolithic() As Boolean
        Get
            TwoSidesPortMonolithic = Frm_TwoSidesPrtMonolithic
        End Get
        Set(ByVal value As Boolean)
            Frm_TwoSidesPrtMonolithic = value
        End Set
    End Property
End Class
