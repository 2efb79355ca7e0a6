' Adapts shared overhead, stanchion-kit and hutch-shelf records for editing in a property grid.
' Each wrapper keeps only an integer index and reads and writes the element at that index in
' cOverhead, cStanchionKit or cHutchShelf, so every edit lands directly in the shared record.
' Setters that shape the product check the new value against the record's width or configuration.
' On acceptance they store the value and then recompute the part number through
' OverheadPartnumber, StanchionKitsPartnumber or HutchShelfPartnumber; rejected values are
' dropped, usually with a beep. Subclasses layer door, open-box and sliding options over the base
' wrappers, and cStorage supplies the constants and enums the checks compare against.
Imports System.ComponentModel

''' <summary>
''' Base grid wrapper for one overhead record; DefaultProperty makes the grid select OverheadType
''' first when an instance is shown.
''' </summary>
<DefaultProperty("OverheadType")> Public Class cOverheadProperty
    ''' <summary>
    ''' Index into cOverhead used by every accessor; it is set once by the constructor, and nothing
    ''' here checks it against the bounds of that collection.
    ''' </summary>
    Public x As Integer = 0
    Public Sub New(ByVal index As Integer)
        x = index
    End Sub
    Public Const Overhead = "Overhead"
    Private s As String
    ''' <summary>
    ''' Has no setter, so the part number changes only through the setters below that call
    ''' OverheadPartnumber after storing an accepted value.
    ''' </summary>
    <DisplayName("Part Number")> <Browsable(True)> <DefaultValue("")> <[ReadOnly](True)> <Category(Overhead)> <Description("Read Only")> Public ReadOnly Property overPartNumber() As String
        Get
            Return cOverhead(x).Partnumber
        End Get
    End Property
    ''' <summary>
    ''' ParenthesizePropertyName puts this entry in parentheses, which sorts it ahead of the other
    ''' Overhead entries in an alphabetical grid.
    ''' </summary>
    <DisplayName("Unit Type")> <DefaultValue("")> <ParenthesizePropertyName(True)> <Description("Enter Overhead Unit Type")> <Category(Overhead)> <Browsable(True)> Public Property OverheadType() As Overhead.OverheadStorageUnits
        Get
            Return cOverhead(x).Unit
        End Get
        Set(ByVal value As Overhead.OverheadStorageUnits)
            Dim status As Boolean
            ' The unit types allowed depend on the record's width, and the comparisons rely on
            ' StorageWidth values rising with width.
            Select Case cOverhead(x).OverHeadWidth
                ' BW_0 and BW_24 both land here and allow only the three open or hinged variants.
                ' For example, choosing a sliding door on a BW_24 record beeps and leaves Unit
                ' unchanged.
                Case Is <= cStorage.StorageWidth.BW_24
                    If value = DRATAREN.Overhead.OverheadStorageUnits.SingleSidedOpen Or value = DRATAREN.Overhead.OverheadStorageUnits.SingleSidedHingedDoor Or value = DRATAREN.Overhead.OverheadStorageUnits.SingleSidedHingedDoor_FullHingedDoor Then
                        status = True
                    Else
                        Beep()
                        status = False
                    End If
                ' The middle widths additionally allow the two sliding-door variants.
                Case cStorage.StorageWidth.BW_30, cStorage.StorageWidth.BW_36, cStorage.StorageWidth.BW_42
                    If value = DRATAREN.Overhead.OverheadStorageUnits.SingleSidedOpen Or value = DRATAREN.Overhead.OverheadStorageUnits.SingleSidedHingedDoor Or value = DRATAREN.Overhead.OverheadStorageUnits.SingleSidedHingedDoor_FullHingedDoor Or value = DRATAREN.Overhead.OverheadStorageUnits.SingleSidedSlidingDoor_DoubleSlidingDoor Or value = DRATAREN.Overhead.OverheadStorageUnits.SingleSidedSlidingDoor Then
                        status = True
                    Else
                        status = False
                        Beep()
                    End If
                ' BW_48 and wider accept every unit type without a check.
                Case Else
                    status = True
            End Select
            ' The part number is recomputed only after the new unit is stored and only on
            ' acceptance, so a rejected value leaves both Unit and Partnumber as they were.
            If status = True Then
                cOverhead(x).Unit = value
                cOverhead(x).Partnumber = OverheadPartnumber(x)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Free-text options are stored as given and do not trigger a part-number refresh; FacingFront
    ''' below behaves the same way.
    ''' </summary>
    <Description("Select Product Options")> <DefaultValue("")> <Browsable(True)> <DisplayName("Options")> <Category(Overhead)> Public Property overOptions() As String
        Get
            Return cOverhead(x).Options
        End Get
        Set(ByVal value As String)
            cOverhead(x).Options = value
        End Set
    End Property
    <DisplayName("Facing Front")> <Description("Facing Front / Back")> <Category(Overhead)> <Browsable(True)> <DefaultValue("")> Public Property FacingFront() As Boolean
        Get
            Return cOverhead(x).FacingFront
        End Get
        Set(ByVal value As Boolean)
            cOverhead(x).FacingFront = value
        End Set
    End Property
    ''' <summary>
    ''' Has no setter, so the grid cannot change the width; the enum value is turned into display
    ''' text by ConvertStorageWidth_BW_str.
    ''' </summary>
    <Browsable(True)> <Category(Overhead)> <Description("Read Only")> <[ReadOnly](True)> <DefaultValue("")> Public ReadOnly Property Width() As String

        Get
            Return ConvertStorageWidth_BW_str(cOverhead(x).OverHeadWidth)
        End Get
    End Property
    <Category(Overhead)> <DefaultValue("")> <Browsable(True)> <Description("Read Only")> <[ReadOnly](True)> Public ReadOnly Property Height() As String
        Get
            ' Returns the fixed text "16" whatever the record holds.
            Return "16"
        End Get
    End Property
    ''' <summary>
    ''' Every surface material is accepted, and the part number is refreshed right after the value
    ''' is stored.
    ''' </summary>
    <Browsable(True)> <DisplayName("Surface Material")> <Category(Overhead)> <Description("Select Surface Material Options")> <DefaultValue("")> Public Property surfaceMaterial() As Overhead.OverheadSurfaceMaterial
        Get
            Return cOverhead(x).CaseSurfaceMaterial
        End Get
        Set(ByVal value As Overhead.OverheadSurfaceMaterial)
            cOverhead(x).CaseSurfaceMaterial = value
            cOverhead(x).Partnumber = OverheadPartnumber(x)
        End Set

    End Property
End Class
''' <summary>
''' Adds door material and lock to the overhead wrapper; the sliding and hinged wrappers inherit
''' from it.
''' </summary>
Public Class cOverhead_DoorProperty
    Inherits cOverheadProperty
    Public Sub New(ByVal Index As Integer)
        MyBase.New(Index)
        x = Index
    End Sub
    ''' <summary>
    ''' No validation; any MaterialOption is stored and the part number is rebuilt.
    ''' </summary>
    <Description("Select Door Material Options")> <DisplayName("Door Material")> <Category(Overhead)> <DefaultValue("")> <Browsable(True)> Public Property doorMaterial() As cStorage.MaterialOption
        Get
            Return cOverhead(x).DoorMaterial
        End Get
        Set(ByVal value As cStorage.MaterialOption)
            cOverhead(x).DoorMaterial = value
            cOverhead(x).Partnumber = OverheadPartnumber(x)
        End Set
    End Property
    <Browsable(True)> <Category(Overhead)> <Description("Select Door Material Options")> <DisplayName("Door Lock")> <DefaultValue("")> Public Property doorLock() As cStorage.LockOptions
        Get
            Return cOverhead(x).DoorLock
        End Get
        Set(ByVal value As cStorage.LockOptions)
            ' The lock choice is stored without a check, and the part number is then rebuilt so it
            ' reflects the lock.
            cOverhead(x).DoorLock = value
            cOverhead(x).Partnumber = OverheadPartnumber(x)
        End Set
    End Property
End Class
''' <summary>
''' Overhead wrapper for open storage that adds the open-side choice.
''' </summary>
Public Class cOverhead_OpenstorageProperty
    Inherits cOverheadProperty

    Public Sub New(ByVal Index As Integer)
        MyBase.New(Index)
        x = Index
    End Sub
    <Browsable(True)> <DefaultValue("")> <Category(Overhead)> <Description("Select Open Options")> <DisplayName("Open")> Public Property overheadOpenLocation() As cStorage.OpenBoxLocation
        Get
            Return cOverhead(x).OpenLocation
        End Get
        Set(ByVal value As cStorage.OpenBoxLocation)
            ' NA, the zero member of OpenBoxLocation, is refused with a beep, so the grid can only
            ' move this value between Left and Right.
            If value = cStorage.OpenBoxLocation.NA Then
                Beep()
            Else
                cOverhead(x).OpenLocation = value
                cOverhead(x).Partnumber = OverheadPartnumber(x)
            End If
        End Set
    End Property
End Class
''' <summary>
''' Sliding-door wrapper that inherits material and lock from the door wrapper.
''' </summary>
Public Class cOverhead_SlidingDoorProperty
    Inherits cOverhead_DoorProperty
    Public Sub New(ByVal Index As Integer)
        MyBase.New(Index)
        x = Index
    End Sub
    <DefaultValue("")> <Browsable(True)> <DisplayName("Sliding")> <Description("Select Door Sliding Options")> <Category(Overhead)> Public Property overheadDoorSliding() As cStorage.SlidingDoorProud
        Get
            Return cOverhead(x).Sliding
        End Get
        Set(ByVal value As cStorage.SlidingDoorProud)
            ' NA and Center are both refused with a beep; only Left and Right are stored and reach
            ' the part number.
            If value = cStorage.SlidingDoorProud.NA Or value = cStorage.SlidingDoorProud.Center Then
                Beep()
            Else
                cOverhead(x).Sliding = value
                cOverhead(x).Partnumber = OverheadPartnumber(x)
            End If
        End Set
    End Property
End Class
''' <summary>
''' Hinged-door wrapper; its open-side property applies the same NA rule as the open-storage wrapper
''' and writes the same OpenLocation field.
''' </summary>
Public Class cOverhead_HingedDoorProperty
    Inherits cOverhead_DoorProperty
    Public Sub New(ByVal Index As Integer)
        MyBase.New(Index)
        x = Index
    End Sub
    <Description("Select Open Options")> <DefaultValue("")> <Browsable(True)> <DisplayName("Open")> <Category(Overhead)> Public Property overheadHingedOpenLocation() As cStorage.OpenBoxLocation
        Get
            Return cOverhead(x).OpenLocation
        End Get
        Set(ByVal value As cStorage.OpenBoxLocation)
            If value = cStorage.OpenBoxLocation.NA Then
                Beep()
            Else
                cOverhead(x).OpenLocation = value
                cOverhead(x).Partnumber = OverheadPartnumber(x)
            End If
        End Set
    End Property
End Class
''' <summary>
''' Has only an empty constructor and holds no state.
''' </summary>
Public Class cFillPanel
    Public Sub New()
    End Sub
End Class
''' <summary>
''' Grid wrapper for one stanchion-kit record, indexed through x the same way as the overhead
''' wrapper.
''' </summary>
<DefaultProperty("Configuration")> Public Class cStanchionKitProperty
    Public x As Integer = 0
    Public Sub New(ByVal index As Integer)
        x = index
    End Sub
    Public Const stanchionKit = "Stanchion Kits"
    ''' <summary>
    ''' Shared by the three validating setters; each Select below assigns it for all six
    ''' StanchionKits members before it is read.
    ''' </summary>
    Private isValid As Boolean
    <[ReadOnly](True)> <DisplayName("Part Number")> <Category(stanchionKit)> <Browsable(True)> <Description("Read Only")> <DefaultValue("")> Public ReadOnly Property stanchionPartNumber() As String
        Get
            Return cStanchionKit(x).Partnumber
        End Get
    End Property
    <DisplayName("Options")> <DefaultValue("")> <Browsable(True)> <Description("Select Product Options")> <Category(stanchionKit)> Public Property StanchionOptions() As String
        Get
            Return cStanchionKit(x).Options
        End Get
        Set(ByVal value As String)
            cStanchionKit(x).Options = value
        End Set
    End Property
    <DisplayName("Facing Front")> <Browsable(True)> <Category(stanchionKit)> <Description("Facing Front / Back")> <DefaultValue("")> Public Property FacingFront() As Boolean
        Get
            Return cStanchionKit(x).FacingFront
        End Get
        Set(ByVal value As Boolean)
            cStanchionKit(x).FacingFront = value
        End Set
    End Property
    <[ReadOnly](True)> <Browsable(True)> <Category(stanchionKit)> <Description("Read Only")> <DefaultValue("")> Public ReadOnly Property Width() As String

        Get
            Return ConvertStorageWidth_BW_str(cStanchionKit(x).kitWidth)
        End Get
    End Property
    ''' <summary>
    ''' Read-only height text produced by ConvertStanchionHeight_SH_str from the kit's KitHeight.
    ''' </summary>
    <Category(stanchionKit)> <Description("Read Only")> <Browsable(True)> <DefaultValue("")> Public ReadOnly Property Height() As String

        Get
            Return ConvertStanchionHeight_SH_str(cStanchionKit(x).KitHeight)
        End Get
    End Property
    ''' <summary>
    ''' Shown as Function but backed by the record's Orientation field.
    ''' </summary>
    <DisplayName("Function")> <Browsable(True)> <Category(stanchionKit)> <DefaultValue("")> <Description("Enter Function Option")> Public Property functionOptions() As StanchionKit.FunctionOption
        Get
            Return cStanchionKit(x).Orientation
        End Get
        Set(ByVal value As StanchionKit.FunctionOption)
            ' The allowed function depends on the current Configuration, so Configuration should
            ' be chosen first; changing it later does not recheck this value.
            Select Case cStanchionKit(x).Configuration
                ' M and N accept only InLine.
                Case cStorage.StanchionKits.M, cStorage.StanchionKits.N
                    If value <> DRATAREN.StanchionKit.FunctionOption.InLine Then
                        isValid = False
                    Else : isValid = True
                    End If
                ' P refuses InLine only when the kit is BW_48 or wider. For example, a BW_36 kit
                ' accepts InLine, while a BW_60 kit beeps on it.
                Case cStorage.StanchionKits.P
                    If cStanchionKit(x).kitWidth >= cStorage.StorageWidth.BW_48 Then
                        If value = DRATAREN.StanchionKit.FunctionOption.InLine Then
                            isValid = False
                        Else : isValid = True
                        End If
                    Else
                        isValid = True
                    End If
                Case cStorage.StanchionKits.G, cStorage.StanchionKits.H, cStorage.StanchionKits.Q
                    isValid = True
            End Select
            ' An accepted function is stored, but the part number is not recomputed here.
            If isValid = True Then
                cStanchionKit(x).Orientation = value
            Else : Beep()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Configuration gates the other two validating setters, so it is listed first through
    ''' ParenthesizePropertyName.
    ''' </summary>
    <DefaultValue("")> <Browsable(True)> <Description("Enter Stanchion configuration")> <Category(stanchionKit)> <ParenthesizePropertyName(True)> Public Property Configuration() As cStorage.StanchionKits
        Get
            Return cStanchionKit(x).Configuration
        End Get
        Set(ByVal value As cStorage.StanchionKits)
            Dim size As cStorage.StorageWidth = cStanchionKit(x).kitWidth
            Select Case cStanchionKit(x).kitWidth
                ' Kits of BW_48 or wider accept only H, N, P and Q. For example, choosing G on a
                ' BW_48 kit is refused.
                Case Is >= cStorage.StorageWidth.BW_48
                    Select Case value
                        Case cStorage.StanchionKits.H, cStorage.StanchionKits.N, cStorage.StanchionKits.P, cStorage.StanchionKits.Q
                            isValid = True
                        Case Else
                            isValid = False
                    End Select
                ' Narrower kits refuse H, N and Q, leaving G, M and P.
                Case Else
                    Select Case value
                        Case cStorage.StanchionKits.H, cStorage.StanchionKits.N, cStorage.StanchionKits.Q
                            isValid = False
                        Case Else
                            isValid = True
                    End Select
            End Select
            ' Unlike the other setters, a refused configuration does not beep; the old value
            ' simply stays. Orientation and AccessoryFunctionality are not rechecked against the
            ' new configuration.
            If isValid = True Then
                cStanchionKit(x).Configuration = value
                cStanchionKit(x).Partnumber = StanchionKitsPartnumber(x)
            End If
        End Set
    End Property
    ''' <summary>
    ''' The accessory slot choices depend on the kit's Configuration; an accepted value also
    ''' refreshes the part number.
    ''' </summary>
    <DisplayName("Accessory Slot")> <Category(stanchionKit)> <DefaultValue("")> <Description("Enter Accessory Slot")> <Browsable(True)> Public Property Accessory() As StanchionKit.AccessorySlotFunctionality
        Get
            Return cStanchionKit(x).AccessoryFunctionality
        End Get
        Set(ByVal value As StanchionKit.AccessorySlotFunctionality)
            With cStanchionKit(x)
                Select Case .Configuration
                    ' G and H allow only N.
                    Case cStorage.StanchionKits.G, cStorage.StanchionKits.H
                        If value <> DRATAREN.StanchionKit.AccessorySlotFunctionality.N Then
                            isValid = False
                        Else : isValid = True
                        End If
                    ' M and N allow A, B, D, E, L and R, so N itself is refused for these kits.
                    Case cStorage.StanchionKits.M, cStorage.StanchionKits.N
                        If value <> DRATAREN.StanchionKit.AccessorySlotFunctionality.A And value <> DRATAREN.StanchionKit.AccessorySlotFunctionality.B And value <> DRATAREN.StanchionKit.AccessorySlotFunctionality.D And value <> DRATAREN.StanchionKit.AccessorySlotFunctionality.E And value <> DRATAREN.StanchionKit.AccessorySlotFunctionality.L And value <> DRATAREN.StanchionKit.AccessorySlotFunctionality.R Then
                            isValid = False
                        Else : isValid = True
                        End If
                    ' P and Q allow N and A through F; L and R are refused.
                    Case cStorage.StanchionKits.P, cStorage.StanchionKits.Q
                        If value <> DRATAREN.StanchionKit.AccessorySlotFunctionality.N And value <> DRATAREN.StanchionKit.AccessorySlotFunctionality.A And value <> DRATAREN.StanchionKit.AccessorySlotFunctionality.B And value <> DRATAREN.StanchionKit.AccessorySlotFunctionality.C And value <> DRATAREN.StanchionKit.AccessorySlotFunctionality.D And value <> DRATAREN.StanchionKit.AccessorySlotFunctionality.E And value <> DRATAREN.StanchionKit.AccessorySlotFunctionality.F Then
                            isValid = False
                        Else : isValid = True
                        End If
                End Select
            End With
            If isValid = True Then
                cStanchionKit(x).AccessoryFunctionality = value
                cStanchionKit(x).Partnumber = StanchionKitsPartnumber(x)
            Else : Beep()

            End If
        End Set
    End Property
End Class
''' <summary>
''' Extends the stanchion-kit wrapper with the hutch shelf linked to that kit, so one grid object
''' shows both categories.
''' </summary>
Public Class cHutchshelfProperty
    Inherits cStanchionKitProperty
    Public Sub New(ByVal Index As Integer)
        MyBase.New(Index)
        x = Index
    End Sub
    <[ReadOnly](True)> <DisplayName("Part Number")> <Category("Hutchshelf")> <Description("Read Only")> <Browsable(True)> <DefaultValue("")> Public ReadOnly Property HutchPartNumber() As String
        Get
            ' Two-step lookup: the kit at x supplies HutchShelfIndex, which then indexes
            ' cHutchShelf; every hutch accessor repeats this, so it follows whatever shelf the kit
            ' currently points to.
            Return cHutchShelf(cStanchionKit(x).HutchShelfIndex).Partnumber
        End Get
    End Property
    <Category("Hutchshelf")> <Description("Read Only")> <DefaultValue("")> <DisplayName("Width")> <Browsable(True)> <[ReadOnly](True)> Public ReadOnly Property hutchWidth() As String
        Get
            Return ConvertStorageWidth_BW_str(cHutchShelf(cStanchionKit(x).HutchShelfIndex).HutchWidth)
        End Get
    End Property
    <Description("Material Options. Select Material Options from the Dropdown Box.")> <Browsable(True)> <Category("Hutchshelf")> <DefaultValue("")> <DisplayName("Material")> Public Property HutchMaterial() As HutchShelf.HutchshelfMaterial
        Get
            Return cHutchShelf(cStanchionKit(x).HutchShelfIndex).Material
        End Get
        Set(ByVal value As HutchShelf.HutchshelfMaterial)
            cHutchShelf(cStanchionKit(x).HutchShelfIndex).Material = value
            ' The hutch part number is rebuilt with the shelf index, not the kit index x.
            cHutchShelf(cStanchionKit(x).HutchShelfIndex).Partnumber = HutchShelfPartnumber(cStanchionKit(x).HutchShelfIndex)
        End Set
    End Property
    <Browsable(True)> <Category("Hutchshelf")> <DefaultValue("")> <Description("Product Options. Click on to Change.")> <DisplayName("Options")> Public Property hutchOptions() As String
        Get
            Return cHutchShelf(cStanchionKit(x).HutchShelfIndex).Options
        End Get
        Set(ByVal value As String)
            ' Hutch options are stored without refreshing the hutch part number.
            cHutchShelf(cStanchionKit(x).HutchShelfIndex).Options = value
        End Set
    End Property
End Class
''' <summary>
''' Holds layout constants and the enums the property wrappers validate against; isFullUnit is the
''' only instance member.
''' </summary>
Public Class cStorage
    Public Const LEG = 10
    Public Const CASESIDE = 20
    Public Const CASETOP = 20
    Public Const CaseBottom = 20
    Public Const SIDEBOARDTHICKNESS = 2
    Public Const TOPBOARDTHICKNESS = 2
    Public Const BottomBoardThickness = 2
    Enum BaseUnitHeight
        One_High = 75
        One_One_Half_High = 105
        Two_High = 135
    End Enum
    Enum StorageWidthType
        SW_Single = 1
        SW_Double = 2
        SW_Triple = 3
    End Enum
    ''' <summary>
    ''' The wrappers compare these values with &lt;= and &gt;=, so they must keep rising with width;
    ''' BW_0 is 5, which places it in the &lt;= BW_24 branch.
    ''' </summary>
    Enum StorageWidth
        BW_0 = 5
        BW_24 = 120
        BW_30 = 150
        BW_36 = 180
        BW_42 = 210
        BW_48 = 240
        BW_54 = 270
        BW_60 = 300
        BW_66 = 330
        BW_72 = 360
        BW_78 = 390
        BW_84 = 420
        BW_90 = 450
        BW_96 = 480
    End Enum
    Enum PlanningModel
        InLine = 1
        BackToBack = 2
    End Enum
    Enum StorageSide
        Front = 1
        Back = 2
    End Enum
    Enum StorageLocations
        SideTwo = 2
        SideOne = 1
    End Enum
    ''' <summary>
    ''' Per-instance flag; everything else in this class is a constant or a nested enum.
    ''' </summary>
    Public isFullUnit As Boolean
    Enum MaterialOption
        Steel = 1
        Laminate = 2
        Wood = 3
    End Enum
    ''' <summary>
    ''' NA is zero, so a fresh or reset record starts at NA, which the sliding setter will not
    ''' accept as a choice.
    ''' </summary>
    Enum SlidingDoorProud
        NA = 0
        Left = 1
        Right = 2
        Center = 3
    End Enum
    Enum PullOtions
        J_Pull = 1
        Blade = 2
        Elips = 3
        Radius = 4
        Taper = 5
        Crescent = 6
        Linear = 7
        Classic = 8
        None = 0
    End Enum
    Enum LockOptions
        Locking = 1
        None = 0
    End Enum
    Enum LegOptons
        Straight = 1
        Chamfer = 2
    End Enum
    ''' <summary>
    ''' No explicit values, so G through Q are numbered 0 to 5 in declaration order; reordering the
    ''' members changes the stored numbers.
    ''' </summary>
    Enum StanchionKits
        G
        H
        M
        N
        P
        Q
    End Enum
    Enum AttachmentOptions
        Free_Standing = 1
        Attaches_System = 0
    End Enum
    ''' <summary>
    ''' NA is zero, the default for an unset field, and both open-location setters refuse it.
    ''' </summary>
    Enum OpenBoxLocation
        Right = 2
        NA = 0
        Left = 1

    End Enum
    Enum HingedDoorHeight
        H_12 = 70
        H_18 = 100
        H_24 = 125
        NA = 0
    End Enum
    Enum PlaceMent
        Default_Place = 0
        Ok_Place = 1
        NotOk_Place = 2
    End Enum
    ''' <summary>
    ''' No members are declared for 19 and 26, so casting either integer gives an unnamed value.
    ''' </summary>
    Enum BaseUnitConfiguration
        None = 0
        Single_Open = 1
        Double_Open = 2
        Single_OpenStoragewithdrawer_BoxOpen = 3
        Single_OpenStorageWithdrawer_OpenLateral = 4
        Single_OpenStoragewithdrawer_OpenBoxLateral = 5
        Double_OpenStoragewithdrawer_BoxOpen_Open = 6
        Double_OpenStoragewithdrawer_OpenLateral_Open = 7
        Double_OpenStoragewithdrawer_OpenBoxLateral_Open = 8
        Single_DrawerCombinations_Lateral = 9
        Single_DrawerCombinations_BoxLateral = 10
        Single_DrawerCombinations_LateralLateral = 11
        Double_DrawerCombinations_Open_Lateral = 12
        Double_DrawerCombinations_BoxLateral_Open = 13
        Double_DrawerCombinations_LateralLateral_Open = 14
        Triple_DrawerCombinations_Open_Lateral_Open = 15
        Triple_DrawerCombinations_Open_BoxLateral_Open = 16
        Single_HingedDoor = 17
        Double_HingedDoor_Open = 18
        Triple_HingedDoor_Open_HingedDoor_Open = 20
        Triple_HingedDoor_HingedDoor_Open_HingedDoor = 21
        Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor = 22
        Single_HingedDoorOpenStorage_OpenHingedDoor = 23
        Double_HingedDoorOpenStorage_OpenHingedDoor_Open = 24
        Single_HingedDoorDrawerCombination_DrawerHingedDoor = 25
        Double_HingedDoorDrawerCombination_BoxHingedDoor_Open = 27
        Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor = 28
        Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open = 29
        Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor = 30
        Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor = 31
        Single_SlidingDoor = 32
        Double_SlidingDoor = 33
    End Enum
End Class
