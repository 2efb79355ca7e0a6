' Adds a "Finished Back" section to a base unit's property grid through three classes with
' identical members. One builds on cBaseStorageProperty; the other two build on cPullOptions, so
' they also carry the pull-style rules. Each class reads and writes the cBase entry at index x.
' The part number changes only when the material is set: the material is stored first, and then
' FinishedBackPartNumber is rebuilt by BaseUnitBackPartnumber(x).
Imports System.ComponentModel
Imports DRATAREN.cStorage
Imports System.Drawing.Design
Public Class cFinishedBackProperty
    Inherits cBaseStorageProperty

    Public Sub New(ByVal Index As Integer)
        MyBase.New(Index)
        ' The index is stored as given, without the negative clamp used by cStorageTopProperty.
        x = Index
    End Sub

    ''' <summary>
    ''' The ReadOnly attribute together with the missing setter makes the grid show this value
    ''' greyed out; it changes only through BackMaterial.
    ''' </summary>
    <Description("Read Only"), _
    Category("Finished Back"), DisplayName("Part Number"), Browsable(True), [ReadOnly](True), DefaultValue("")> _
    Public ReadOnly Property backPartNumber() As String
        Get
            Return cBase(x).FinishedBackPartNumber
        End Get
    End Property
    <Description("Select Product Options"), _
    Category("Finished Back"), DisplayName("Options"), Browsable(True), DefaultValue("")> _
    Public Property BackOptions() As String
        Get
            Return cBase(x).StorageBack_Options
        End Get
        Set(ByVal value As String)
            ' Option text is stored as given; the back part number is not rebuilt.
            cBase(x).StorageBack_Options = value
        End Set
    End Property


    <Description("Select Material Options"), _
    Category("Finished Back"), DisplayName("Material"), Browsable(True), DefaultValue("")> _
    Public Property BackMaterial() As MaterialOption
        Get
            Return cBase(x).FinishedBack
        End Get
        Set(ByVal value As MaterialOption)
            cBase(x).FinishedBack = value
            ' The material must be stored before this call so that the part number reflects the
            ' new value.
            cBase(x).FinishedBackPartNumber = BaseUnitBackPartnumber(x)
        End Set
    End Property
End Class
''' <summary>
''' This class has the same back members as cFinishedBackProperty, but it inherits the pull-style
''' rules from cPullOptions; it differs from cFinishedBackProperty_Drawer only by its type name.
''' </summary>
Public Class cFinishedBackProperty_Door
    Inherits cPullOptions


    Public Sub New(ByVal Index As Integer)
        MyBase.New(Index)
        x = Index
    End Sub

    <Description("Read Only"), _
    Category("Finished Back"), [ReadOnly](True), DisplayName("Part Number"), Browsable(True), DefaultValue("")> _
    Public ReadOnly Property backPartNumber() As String
        Get
            Return cBase(x).FinishedBackPartNumber
        End Get
    End Property


    <Description("Select Product Options"), _
    Category("Finished Back"), DisplayName("Options"), Browsable(True), DefaultValue("")> _
    Public Property BackOptions() As String
        Get
            Return cBase(x).StorageBack_Options
        End Get
        Set(ByVal value As String)
            cBase(x).StorageBack_Options = value
        End Set
    End Property

    <Description("Select Material Options"), _
    Category("Finished Back"), DisplayName("Material"), Browsable(True), DefaultValue("")> _
    Public Property BackMaterial() As MaterialOption
        Get
            Return cBase(x).FinishedBack
        End Get
        Set(ByVal value As MaterialOption)
            cBase(x).FinishedBack = value
            ' Same order as the other classes: material first, then the rebuilt back part number.
            cBase(x).FinishedBackPartNumber = BaseUnitBackPartnumber(x)
        End Set
    End Property

End Class
''' <summary>
''' Drawer counterpart with members identical to the door class; which of the two is used decides
''' only the type shown in the grid.
''' </summary>
Public Class cFinishedBackProperty_Drawer
    Inherits cPullOptions


    Public Sub New(ByVal Index As Integer)
        MyBase.New(Index)
        x = Index
    End Sub

    <Description("Read Only"), _
    Category("Finished Back"), [ReadOnly](True), DisplayName("Part Number"), Browsable(True), DefaultValue("")> _
    Public ReadOnly Property backPartNumber() As String
        Get
            Return cBase(x).FinishedBackPartNumber
        End Get
    End Property


    <Description("Select Product Options"), _
    Category("Finished Back"), DisplayName("Options"), Browsable(True), DefaultValue("")> _
    Public Property BackOptions() As String
        Get
            Return cBase(x).StorageBack_Options
        End Get
        Set(ByVal value As String)
            cBase(x).StorageBack_Options = value
        End Set
    End Property

    <Description("Select Material Options"), _
    Category("Finished Back"), DisplayName("Material"), Browsable(True), DefaultValue("")> _
    Public Property BackMaterial() As MaterialOption
        Get
            Return cBase(x).FinishedBack
        End Get
        Set(ByVal value As MaterialOption)
            cBase(x).FinishedBack = value
            ' The back part number is rebuilt after the material is stored, matching the other two
            ' classes.
            cBase(x).FinishedBackPartNumber = BaseUnitBackPartnumber(x)
        End Set
    End Property

End Class
