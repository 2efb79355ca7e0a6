' Combines the door finished-back and pull-style properties with the Storage Top members of
' cStorageTopProperty, indexed by t into cStorageTop. Unlike cStorageTopProperty, the constructor
' copies both indexes without clamping.
Imports System.ComponentModel
Public Class cStorageTopProperty_Back_Door
    Inherits cFinishedBackProperty_Door

    ''' <summary>
    ''' t indexes cStorageTop; x, which is inherited, indexes cBase.
    ''' </summary>
    Private t As Integer 'table index

    Public Sub New(ByVal baseIndex As Integer, ByVal topIndex As Integer)
        MyBase.New(baseIndex)
        x = baseIndex
        ' There is no clamp: a negative topIndex reaches cStorageTop(t) unchanged.
        t = topIndex
    End Sub
    <Description("Read Only"), _
    Category("Storage Top"), DisplayName("Part Number"), Browsable(True), [ReadOnly](True), DefaultValue("")> _
    Public ReadOnly Property TopPartNumber() As String
        Get
            Return cStorageTop(t).Partnumber
        End Get
    End Property

    <Description("Select Product Options"), _
    Category("Storage Top"), DisplayName("Options"), Browsable(True), DefaultValue("")> _
    Public Property topOptions() As String
        Get
            Return cStorageTop(t).Options
        End Get
        Set(ByVal value As String)
            ' The options text is stored as given, and no part number is rebuilt here.
            cStorageTop(t).Options = value
        End Set
    End Property
    <Description("Rectangular Storage Top"), _
    Category("Storage Top"), DisplayName("Type"), Browsable(True), ParenthesizePropertyName(True), DefaultValue("")> _
    Public Property RectStorageTop() As BaseUnitTop.RectangleStorageTop
        Get
            Return cStorageTop(t).type
        End Get
        Set(ByVal value As BaseUnitTop.RectangleStorageTop)
            ' This setter stores the top type only; it does not itself recompute Partnumber.
            cStorageTop(t).type = value
        End Set
    End Property
End Class
