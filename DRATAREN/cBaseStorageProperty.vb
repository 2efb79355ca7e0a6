''' <summary>
''' Exposes one entry of the shared cBase collection, chosen by the index x, to a property grid,
''' using ComponentModel attributes to set each property's category, display name and read-only
''' state. Getters read cBase(x) live on each call and format sizes and type text through mBaseUnit.
''' Setters write back to cBase(x), and for leg and lock they rebuild its part number with
''' BaseUnitPartNumber. The shared Create method looks at an entry's storage top, finished back and
''' configuration type to pick which property class to build for it, and subclasses add further
''' editable options on top of the base ones.
''' </summary>
<ComponentModel.DefaultPropertyAttribute("Type")> _
Public Class cBaseStorageProperty
    ''' <summary>
    ''' Marked as the class default property and shown with a parenthesized name, which a property
    ''' grid sorts ahead of the other entries; it cannot be edited there.
    ''' </summary>
    <ComponentModel.BrowsableAttribute(True), _
        ComponentModel.DefaultValueAttribute(""), _
        ComponentModel.DisplayName("Type"), _
        ComponentModel.CategoryAttribute("Base Unit"), _
        ComponentModel.Description("Read Only"), _
        ComponentModel.ParenthesizePropertyName(True), _
        ComponentModel.ReadOnly(True)> _
    Public ReadOnly Property Type() As String
        Get
            ' The text is built from the entry's configuration type and door height, so it follows
            ' any change to either in cBase(x).
            Return mBaseUnit.BaseUnitText(cBase(x).BaseUnitConfigurationType, True, cBase(x).DoorHeight)
        End Get
    End Property

    <ComponentModel.BrowsableAttribute(True), _
      ComponentModel.DefaultValueAttribute(""), _
      ComponentModel.DisplayName("Part Number"), _
      ComponentModel.CategoryAttribute("Base Unit"), _
      ComponentModel.Description("Read Only"), _
      ComponentModel.ReadOnly(True)> _
    Public ReadOnly Property PartNumber() As String
        Get
            Return cBase(x).Partnumber
        End Get
    End Property

    <ComponentModel.BrowsableAttribute(True), _
        ComponentModel.DefaultValueAttribute(""), _
        ComponentModel.DisplayName("Options"), _
        ComponentModel.CategoryAttribute("Base Unit"), _
        ComponentModel.Description("Select Product Options")> _
    Public Property baseOptions() As String
        Get
            Return cBase(x).Options
        End Get
        Set(ByVal Value As String)
            ' Stored as given with no part number rebuild, unlike the Leg and Lock setters.
            cBase(x).Options = Value
        End Set
    End Property

    <ComponentModel.BrowsableAttribute(True), _
        ComponentModel.DefaultValueAttribute(""), _
        ComponentModel.CategoryAttribute("Base Unit"), _
        ComponentModel.Description("Read Only"), _
        ComponentModel.ReadOnly(True)> _
    Public ReadOnly Property Width() As String
        Get
            ' Width is kept unformatted in cBase(x).BUWidth and turned into display text on each
            ' read.
            Return mBaseUnit.ConvertStorageWidth_BW_str(cBase(x).BUWidth)
        End Get
    End Property

    <ComponentModel.BrowsableAttribute(True), _
    ComponentModel.DefaultValueAttribute(""), _
    ComponentModel.CategoryAttribute("Base Unit"), _
    ComponentModel.Description("Read Only"), _
    ComponentModel.ReadOnly(True)> _
    Public ReadOnly Property Height() As String
        Get
            Return mBaseUnit.ConvertBaseunitHeight_BH_str(cBase(x).BUHeight)
        End Get
    End Property

    <ComponentModel.BrowsableAttribute(True), _
    ComponentModel.DefaultValueAttribute(""), _
    ComponentModel.CategoryAttribute("Base Unit"), _
    ComponentModel.Description("Select Leg Opeion")> _
    Public Property Leg() As cStorage.LegOptons
        Get
            Return cBase(x).LegOption
        End Get
        Set(ByVal Value As cStorage.LegOptons)
            cBase(x).LegOption = Value
            ' Must follow the LegOption assignment, since BaseUnitPartNumber derives the number
            ' from the entry's current state; in reverse order the part number would describe the
            ' old leg.
            cBase(x).Partnumber = BaseUnitPartNumber(x)
        End Set
    End Property

    <ComponentModel.BrowsableAttribute(True), _
    ComponentModel.DefaultValueAttribute(""), _
    ComponentModel.CategoryAttribute("Base Unit"), _
    ComponentModel.DisplayName("Facing Front"), _
    ComponentModel.Description("Facing Front / Back")> _
    Public Property FacingFront() As Boolean
        Get
            Return cBase(x).FacingFront
        End Get
        Set(ByVal Value As Boolean)
            cBase(x).FacingFront = Value
            ' Refresh is called only after the new facing value is stored.
            cBase(x).Refresh()
        End Set
    End Property

    ''' <summary>
    ''' Index into cBase that every property of this object and its subclasses reads and writes; it
    ''' is public and set by the constructor, so changing it points the same object at another
    ''' entry.
    ''' </summary>
    Public x As Integer

    Public Sub New(ByVal index As Integer)
        x = index
    End Sub

    Public Const StorageTop = "Storage Top"
    Public Const BaseUnit = "Base Unit"
    Public Const FinishedBack = "Finished Back"

    ''' <summary>
    ''' Has no return type, so it returns Object: one of several property classes, or Nothing. The
    ''' choice runs first on hasStorageTop, then HasFinishedBack, then the configuration type as
    ''' open, door or, by default, drawer. For example, an entry with no storage top, no finished
    ''' back and type Single_Open returns Nothing, while the same entry with a finished back returns
    ''' cFinishedBackProperty. Storage top classes also receive cBase(I).StorageTopIndex.
    ''' </summary>
    Public Shared Function Create(ByVal I As Integer)
        'determine if Storage top Is present
        If cBase(I).hasStorageTop Then
            If cBase(I).HasFinishedBack Then
                Select Case cBase(I).BaseUnitConfigurationType
                    Case cStorage.BaseUnitConfiguration.Single_Open, cStorage.BaseUnitConfiguration.Double_Open
                        Return New cStorageTopProperty_back(I, cBase(I).StorageTopIndex)
                    Case cStorage.BaseUnitConfiguration.Double_HingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, _
                        cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor, _
                        cStorage.BaseUnitConfiguration.Single_HingedDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor, _
                        cStorage.BaseUnitConfiguration.Single_SlidingDoor
                        'door 
                        Return New cStorageTopProperty_Back_Door(I, cBase(I).StorageTopIndex)
                    ' Door and drawer combinations get cDoorOptions, built from the base index
                    ' only, and only in this branch; in the branches below they fall to the drawer
                    ' case.
                    Case cStorage.BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor, _
                        cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor, _
                        cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor, _
                        cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor
                        Return New cDoorOptions(I)
                    ' Any configuration not named in the earlier cases lands here and is treated
                    ' as a drawer unit.
                    Case Else
                        'drawer
                        Return New cStorageTopProperty_Back_Drawer(I, cBase(I).StorageTopIndex)
                End Select
            Else
                ' A storage top without a finished back maps to one class whatever the
                ' configuration type.
                Return New cStorageTopProperty(I, cBase(I).StorageTopIndex)
            End If
        Else
            If cBase(I).HasFinishedBack Then
                Select Case cBase(I).BaseUnitConfigurationType
                    Case cStorage.BaseUnitConfiguration.Single_Open, cStorage.BaseUnitConfiguration.Double_Open
                        Return New cFinishedBackProperty(I)
                    Case cStorage.BaseUnitConfiguration.Double_HingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, _
                        cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor, _
                        cStorage.BaseUnitConfiguration.Single_HingedDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor, _
                        cStorage.BaseUnitConfiguration.Single_SlidingDoor
                        'door 
                        Return New cFinishedBackProperty_Door(I)
                    Case Else
                        'drawer
                        Return New cFinishedBackProperty_Drawer(I)
                End Select
            Else
                Select Case cBase(I).BaseUnitConfigurationType
                    Case cStorage.BaseUnitConfiguration.Single_Open, cStorage.BaseUnitConfiguration.Double_Open
                        ' Open units with neither storage top nor finished back get no property
                        ' object, so callers must handle Nothing.
                        Return Nothing
                    Case cStorage.BaseUnitConfiguration.Double_HingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, _
                        cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor, _
                        cStorage.BaseUnitConfiguration.Single_HingedDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor, _
                        cStorage.BaseUnitConfiguration.Single_SlidingDoor
                        Return New cLockAndFrontMaterial(I)
                    Case Else
                        'drawer
                        Return New cPullOptions(I)
                End Select
            End If
        End If

    End Function

End Class

Public Class cOpenStorageProperty
    Inherits cBaseStorageProperty

    Public Sub New(ByVal Index As Integer)
        MyBase.New(Index)
        x = Index
    End Sub
End Class


''' <summary>
''' Adds lock and front material options to the base properties; Create returns it for door
''' configurations that have neither storage top nor finished back.
''' </summary>
Public Class cLockAndFrontMaterial
    Inherits cBaseStorageProperty


    <ComponentModel.BrowsableAttribute(True), _
  ComponentModel.DefaultValueAttribute(""), _
  ComponentModel.CategoryAttribute("Base Unit"), _
  ComponentModel.Description("Select Lock Option")> _
    Public Property Lock() As cStorage.LockOptions
        Get
            Return cBase(x).LockOption
        End Get
        Set(ByVal Value As cStorage.LockOptions)
            cBase(x).LockOption = Value
            ' The lock choice feeds the part number, so it is rebuilt after the new value is
            ' stored.
            cBase(x).Partnumber = BaseUnitPartNumber(x)
        End Set
    End Property

    <ComponentModel.BrowsableAttribute(True), _
ComponentModel.DefaultValueAttribute(""), _
ComponentModel.CategoryAttribute("Base Unit"), _
ComponentModel.Description("Select Front Material Option")> _
    Public Property Front() As cStorage.MaterialOption
        Get
            Return cBase(x).FrontOption
        End Get
        Set(ByVal Value As cStorage.MaterialOption)
            ' Steel fronts do not keep a Blade pull: when the new front is Steel and the pull is
            ' Blade, the pull is switched to J_Pull first, while any other pull is left as it is.
            If Value = cStorage.MaterialOption.Steel Then
                If cBase(x).PullOption = cStorage.PullOtions.Blade Then
                    cBase(x).PullOption = cStorage.PullOtions.J_Pull
                End If
            End If
            cBase(x).FrontOption = Value
            ' Rebuilt after both the pull and the front are stored so the number reflects the
            ' final combination.
            cBase(x).Partnumber = BaseUnitPartNumber(x)
            ' Unlike the other setters shown, a front change also clears the entry's Complete
            ' flag.
            cBase(x).Complete = False
        End Set
    End Property
    Public Sub New(ByVal Index As Integer)
        MyBase.New(Index)
        x = Index
    End Sub
End Class
