' Declares the controls and private state fields of a Windows Forms form, as a designer-generated
' partial class. The imported PBComm and PBPrint namespaces let the class name their types without
' qualification. Each control sits in a Friend WithEvents field, so code in the same assembly can
' reach it and methods can bind to its events through Handles clauses. The private fields hold
' flags, counters, names and a price total that the class's members read and write.
Imports PBComm
Imports PBPrint

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Ex_Special0, Ex_Special2 and Ex_Special3 are separate PictureBox fields. Their declaration
    ''' order does not set their on-screen order, which comes from how the controls are added to
    ''' their parents.
    ''' </summary>
    Friend WithEvents Ex_Special2 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Special0 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Special3 As System.Windows.Forms.PictureBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents PanelTypeTooBar As System.Windows.Forms.ToolStrip
    Friend WithEvents btnOpenPanelType As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSavePanelType As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPreviewPanelType As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuDeleteType As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuRefreshType As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' C1DockingTab and C1DockingTabPage come from the ComponentOne C1Command library. The two page
    ''' fields are pages of that kind of tab control.
    ''' </summary>
    Friend WithEvents C1DockingTab As C1.Win.C1Command.C1DockingTab
    Friend WithEvents c1dtpPanelTypes As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents c1dtpProperties As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents lblProperties As System.Windows.Forms.Label
    ''' <summary>
    ''' A PropertyGrid shows and edits the public properties of the object assigned to its
    ''' SelectedObject. Three separate grids therefore let three different objects be edited at
    ''' once.
    ''' </summary>
    Friend WithEvents PanelPropertyGrid As System.Windows.Forms.PropertyGrid
    Friend WithEvents ToptrimPropertyGrid As System.Windows.Forms.PropertyGrid
    Friend WithEvents ElementPropertyGrid As System.Windows.Forms.PropertyGrid

    ''' <summary>
    ''' Because this value of 3 is a Const, it is fixed at compile time and cannot change at run
    ''' time.
    ''' </summary>
    Private Const TileDriftAllowance As Integer = 3
    ''' <summary>
    ''' Until assigned, Boolean fields here start False, Integer fields start 0 and String fields
    ''' start Nothing, so any read before setup sees those values.
    ''' </summary>
    Private PadOriginalOppositeIndex As Integer
    Private Captured As Boolean
    Private CtrL_Down As Boolean
    Private Captured_Index As Integer
    Private newType As Boolean
    Private IconRed As Boolean
    Private IconGreen As Boolean
    Private boolEditingTileColor As Boolean
    Private UtilityStructural As Integer
    Private UtilityNoneStructural As Integer
    Private CurrentSelectedType As String
    Private HeightNoStatusbar As Integer
    Private HeightStatusbar As Integer
    Private Ok_Stackon As Boolean
    Private strPanelTypeName As String
    Private panelLeft As Integer
    Private boolViewStatusBar As Boolean
    Private boolAlwaysOnTop As Boolean
    Private boolViewTips As Boolean
    Private bool_Tag5_IsColor As Boolean
    Private bool_Tag4 As Boolean
    Private bool_TAG5_OnBaseFrame As Boolean
    Private bool_PartNumberVisible As Boolean
    Private bool_PadImageVisible As Boolean
    Private boolReplaceExistFile As Boolean
    Private BuiltPanel As Boolean
    Private bool10InchAdded As Boolean
    Private bool16InchAdded As Boolean
    Private boolFTCAdded As Boolean
    Private boolCanopyAdded As Boolean
    Private boolTopperAdded As Boolean
    Private strsifTag3 As String
    Private PanelChanged As Boolean
    Private OptionEditing As Boolean
    Private mouseX As Integer
    Private mouseY As Integer
    Private GlazedBackIndex As Integer
    Private PadOppositeIndex_Type As String
    Private SavedSCIndex As Integer
    Private OppositeSide_Power As Boolean
    Private OppositeSide_PowerNumber As String
    Private OppositeSide_PowerComm As String
    Private SavedFileName As String
    Private PortedInside As Boolean
    Private Portedoutside As Boolean
    Private Outside_FoundCob As Boolean
    Private Outside_FoundPow As Boolean
    Private Outside_FoundComm As Boolean
    Private Inside_FoundComm As Boolean
    Private Inside_FoundPow As Boolean
    Private Inside_FoundCob As Boolean
    Private printPreview As Boolean

    Private newProperty As Boolean

    ''' <summary> List price total. </summary>
    Private ListPriceTotal As Double
End Class
