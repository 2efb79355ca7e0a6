' Declares part of a Windows Forms form: the designer-style container and control fields, then
' private fields that hold the form's state, with no methods or logic of their own. Controls
' declared WithEvents can be bound to handlers through Handles clauses. Every state field starts
' at its type's default (False, 0 or Nothing) until code assigns it.
Option Explicit On
Imports PBPrint
Imports PBComm


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' IContainer for non-visual components; it is Nothing until assigned, so any code that
    ''' disposes it has to check for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because these are WithEvents fields, assigning a different control to one moves the
    ''' Handles-bound handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents Tab_Page_9 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage19 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage20 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_Page_5 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Tab_Page_7 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Declaration order of these fields has no effect on layout, z-order or tab order, and the
    ''' numeric suffixes belong to the names only; they are not array indexes.
    ''' </summary>
    Friend WithEvents Ex_Wood_10 As System.Windows.Forms.Label
    Friend WithEvents Ex_Wood_9 As System.Windows.Forms.Label
    Friend WithEvents Ex_Wood_8 As System.Windows.Forms.Label
    Friend WithEvents Ex_Wood_7 As System.Windows.Forms.Label
    Friend WithEvents Ex_Wood_6 As System.Windows.Forms.Label
    Friend WithEvents Ex_Wood_5 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Ex_Wood_4 As System.Windows.Forms.Label
    Friend WithEvents Ex_Wood_3 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents Ex_Wood_2 As System.Windows.Forms.Label
    Friend WithEvents Ex_Wood_1 As System.Windows.Forms.Label
    Friend WithEvents Ex_Wood_0 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Tab_Page_6 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents Ex_WallCovering_10 As System.Windows.Forms.Label
    Friend WithEvents lblSlidingDoor As System.Windows.Forms.Label
#End Region

#Region "Variables_Panel_Builder"

    'number of pixels off before considered a drag          
    Private Const TileDriftAllowance As Short = 3
    ''' <summary>
    ''' All Boolean flags in this region start as False, so each one reads as off until code sets
    ''' it.
    ''' </summary>
    Private Wait As Boolean
    Private BuiltPanel As Boolean
    Private boolViewStatusBar As Boolean
    Private boolViewPartNumber As Boolean
    Private boolViewImgOnTile As Boolean
    Private boolAlwaysOnTop As Boolean
    Private boolViewTips As Boolean
    Private bool_Tag5_IsColor As Boolean
    Private boolOpeningFromList As Boolean


    Private Dragging As Boolean
    Private m_Drag As Boolean
    Private IconGreen As Boolean
    Private IconRed As Boolean
    Private boolDeletingErrorTile As Boolean
    Private boolEditingTileColor As Boolean

    Private newType As Boolean

    ''' <summary>
    ''' These Integer positions and sizes start at 0 until code assigns them.
    ''' </summary>
    Private HeightNoStatusbar As Integer
    Private HeightStatusbar As Integer
    Private mouseX As Integer
    Private mouseY As Integer
    Private DragX As Integer
    Private DragY As Integer
    ''' <summary>
    ''' Declared Short, unlike the Integer fields around it, so with default overflow checking an
    ''' assigned value outside -32768 to 32767 raises an OverflowException.
    ''' </summary>
    Private intCurrentTile As Short
    Private currentPanelIndex As Integer
    Private insidePanelLeft As Integer
    Private outsidePanelLeft As Integer
    Private bool_TAG4 As Boolean


    ''' <summary>
    ''' Starts as Nothing, so calling a String member on it before it is assigned throws a
    ''' NullReferenceException.
    ''' </summary>
    Private CurrentSelectedType As String
    Private strSIFtag3 As String


    Private Captured_index As Integer
    ''' <summary>
    ''' Also Short, so the same -32768 to 32767 range and overflow rule applies here.
    ''' </summary>
    Private Insert_Level As Short
    Private CtrL_Down As Boolean
    Private Ctrl_Insert As Boolean

    Private PopUpLocation As DragButton.PBDragButton.PanelLocations
    Private panelTop As Integer
    Private panelLeft As Integer

#End Region

#Region "Variable_PanelLibrary"

#End Region

#Region "Variables_PanelPrevieew"

    Private boolCatalogView As Boolean
    Private selectedPanelIndex As Integer
    Private PrintPreview As Boolean
    Private newProperty As Boolean
    Private OptionEditing As Boolean
    Private topCapOptionEditing As Boolean
    ''' <summary>
    ''' A Double, so a running sum of prices can carry binary rounding error; it starts at 0.0 and
    ''' keeps its last value until reassigned.
    ''' </summary>
    Private ListPriceTotal As Double
#End Region

End Class
