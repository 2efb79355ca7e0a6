''' <summary>
''' Adds a "Base Unit" door pull choice to everything cPullOptions offers for the same base unit.
''' Setting it stores the option in cBase at index x and then rebuilds that unit's part number
''' through BaseUnitPartNumber(x). Because of that order, the part number is computed after the new
''' door option is stored.
''' </summary>
Public Class cDoorOptions
    Inherits cPullOptions
    Public Sub New(ByVal baseIndex As Integer)
        MyBase.New(baseIndex)

        x = baseIndex
    End Sub
    <System.ComponentModel.Category("Base Unit"), _
    System.ComponentModel.Description("Select Door Option - Match Drawer Pull or Touch Latch (no pull)"), System.ComponentModel.DisplayName("Pull Option"), System.ComponentModel.Browsable(True), System.ComponentModel.DefaultValue("")> _
    Property doorPullOption() As BaseUnit.DoorOptions
        Get
            Return cBase(x).DoorOption
        End Get
        Set(ByVal value As BaseUnit.DoorOptions)
            cBase(x).DoorOption = value
            cBase(x).Partnumber = BaseUnitPartNumber(x)
        End Set
    End Property
End Class
