''' <summary>
''' Adds a "Storage Top" section to a base unit's property grid by pairing the base index x with a
''' separate index t into cStorageTop. The constructor clamps negative indexes through IIf, so -1
''' for either index becomes 0. The part number is read-only and comes from cStorageTop(t). The
''' options text and the rectangular top type are written straight to that entry, and these setters
''' do not rebuild Partnumber. The top members use only t; x is used only by the inherited base-unit
''' members.
''' </summary>
Public Class cStorageTopProperty
    Inherits cBaseStorageProperty

    Private t As Integer 'table index

    Public Sub New(ByVal baseIndex As Integer, ByVal topIndex As Integer)
        MyBase.New(baseIndex)
        x = IIf(baseIndex >= 0, baseIndex, 0)
        t = IIf(topIndex >= 0, topIndex, 0)
    End Sub
    <System.ComponentModel.Description("Read Only"), _
  System.ComponentModel.Category("Storage Top"), System.ComponentModel.DisplayName("Part Number"), System.ComponentModel.Browsable(True), System.ComponentModel.ReadOnly(True), System.ComponentModel.DefaultValue("")> _
   Public ReadOnly Property TopPartNumber() As String
        Get
            Return cStorageTop(t).Partnumber
        End Get
    End Property
    <System.ComponentModel.Description("Select Product Options"), _
    System.ComponentModel.Category("Storage Top"), System.ComponentModel.DisplayName("Options"), System.ComponentModel.Browsable(True), System.ComponentModel.DefaultValue("")> _
    Public Property topOptions() As String
        Get
            Return cStorageTop(t).Options
        End Get
        Set(ByVal value As String)
            cStorageTop(t).Options = value
        End Set
    End Property
    <System.ComponentModel.Description("Rectangular Storage Top"), _
    System.ComponentModel.Category("Storage Top"), System.ComponentModel.DisplayName("Type"), System.ComponentModel.Browsable(True), System.ComponentModel.ParenthesizePropertyName(True), System.ComponentModel.DefaultValue("")> _
    Public Property RectStorageTop() As BaseUnitTop.RectangleStorageTop
        Get
            Return cStorageTop(t).type
        End Get
        Set(ByVal value As BaseUnitTop.RectangleStorageTop)
            cStorageTop(t).type = value
        End Set
    End Property
End Class
