' Declares the frmBuilder form's fields: every control it shows, from menus, toolstrip buttons and
' the status strip to tab controls, radio buttons, picture boxes, labels and panels, plus private
' state fields with no initializers, so each starts at its type's default of False, 0 or Nothing.
' Controls are Friend WithEvents, so any method of the partial class with a Handles clause naming
' one is wired to that control's events, and code elsewhere in the assembly can reach them. Option
' Strict Off allows late binding and implicit narrowing conversions throughout. Imports that name
' a type, such as System.Drawing.Point or PBComm.cComm, make that type's shared members usable
' without qualification.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Point
Imports System.Drawing.SystemIcons
Imports PBComm
Imports PBComm.frmOpenProject
Imports PBComm.frmSaveAsProject
Imports PBComm.cConfig.SectionName
Imports PBComm.cOptions
Imports PBComm.cPanelTypeEntity
Imports PBComm.cComponents
Imports PBComm.cComm
Imports GALVIREX.cSaveToFile
Imports GALVIREX.cWoodDetail
Imports Microsoft.VisualBasic.FileIO.FileSystem

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container interface; calling Dispose on a container disposes every component added to it, so
    ''' a component left outside it must be disposed on its own.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents picStatusBarColor As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel0 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabG_13 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The field has the same name as its type, so inside this class the bare word ToolTip means
    ''' the field and the type must be written fully qualified, as it is here.
    ''' </summary>
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents TabG_11 As System.Windows.Forms.RadioButton
    Friend WithEvents TabG_2 As System.Windows.Forms.RadioButton
    Friend WithEvents TabG_9 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' RadioButtons that share one parent container are mutually exclusive: checking one clears the
    ''' others in that container, but not those under a different parent.
    ''' </summary>
    Friend WithEvents TabG_1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Named StatusBar but declared as a StatusStrip, so only StatusStrip members apply to it.
    ''' </summary>
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents btGraphic As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btPrintPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblInside As System.Windows.Forms.Label
    Friend WithEvents btOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btOnTop As System.Windows.Forms.ToolStripButton
    Friend WithEvents btStatus As System.Windows.Forms.ToolStripButton
    Friend WithEvents btToolTip As System.Windows.Forms.ToolStripButton
    Friend WithEvents btCatalogView As System.Windows.Forms.ToolStripButton
    Friend WithEvents btPN As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabG_6 As System.Windows.Forms.RadioButton
    Friend WithEvents mnuClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGraphic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOnTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStatusbar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuShowTip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPath As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabG_7 As System.Windows.Forms.RadioButton
    Friend WithEvents lblTopCap As System.Windows.Forms.Label
    Friend WithEvents TabG_5 As System.Windows.Forms.RadioButton
    Friend WithEvents TabG_4 As System.Windows.Forms.RadioButton
    Friend WithEvents lblAcousticalLevel As System.Windows.Forms.Label
    Friend WithEvents lblBeltlinePower As System.Windows.Forms.Label
    Friend WithEvents lblLocking As System.Windows.Forms.Label
    Friend WithEvents mnuOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSIFOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSIFTAG3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSIFTag4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSIFTag5SideLevel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSIFTag5Color As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPanelOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuRemoveTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRemoveAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClearAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuMatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProperties As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabG_0 As System.Windows.Forms.RadioButton
    Friend WithEvents lblOutside As System.Windows.Forms.Label
    Friend WithEvents TabG_10 As System.Windows.Forms.RadioButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The numbered suffixes make six separate fields, not an array, so code must name each one; a
    ''' loop over an index cannot reach them without mapping the number to the field.
    ''' </summary>
    Friend WithEvents Ex_BaseFrame_3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Ex_BaseFrame_4 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_BaseFrame_5 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_BaseFrame_0 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_BaseFrame_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_BaseFrame_2 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents PanelOptions1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Ex_OpenBaseFrame_3 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_OpenBaseFrame_4 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_OpenBaseFrame_5 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Slat_Tech3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Declared as a TabControl despite the page-like name; the TabPage fields are the pages.
    ''' </summary>
    Friend WithEvents Tab_Page3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Ex_Markboard_3 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Markboard_2 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Markboard_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Markboard_0 As System.Windows.Forms.PictureBox
    Friend WithEvents Tab_Page6 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblStackNumber_2 As System.Windows.Forms.Label
    Friend WithEvents lblStackNumber_1 As System.Windows.Forms.Label
    Friend WithEvents lblStackNumber_0 As System.Windows.Forms.Label
    Friend WithEvents Ex_AddFrame_2 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_AddFrame_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_AddFrame_0 As System.Windows.Forms.PictureBox
    Friend WithEvents btNew As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' ShowDialog returns a DialogResult, and SelectedPath holds the chosen folder only after the
    ''' user confirms with OK.
    ''' </summary>
    Friend WithEvents ProjectBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Ex_Glass1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents EX_Open1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' These four are Panels, not Labels, so only Panel members apply to them; the Label of the
    ''' similar name is lblBeltlinePower.
    ''' </summary>
    Friend WithEvents bRacewayPower2 As System.Windows.Forms.Panel
    Friend WithEvents bRacewayPower1 As System.Windows.Forms.Panel
    Friend WithEvents bRacewayPower4 As System.Windows.Forms.Panel
    Friend WithEvents bRacewayPower3 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Declared as Panels despite the lbl prefix, so Text and other Label-specific behaviour cannot
    ''' be relied on here.
    ''' </summary>
    Friend WithEvents lblBeltlinePower2 As System.Windows.Forms.Panel
    Friend WithEvents lblBeltlinePower1 As System.Windows.Forms.Panel
    Friend WithEvents lblBeltlinePower4 As System.Windows.Forms.Panel
    Friend WithEvents lblBeltlinePower3 As System.Windows.Forms.Panel

    'Class Member

    Private Const TILEDRIFTALLOWANCE = 3

    ''' <summary>
    ''' Integer fields start at 0, so a read before any assignment yields 0.
    ''' </summary>
    Private mouseX As Integer
    Private mouseY As Integer
    Private DragX As Integer
    Private DragY As Integer

    ''' <summary>
    ''' Starts False, as every Boolean field here does until it is set.
    ''' </summary>
    Private m_Drag As Boolean
    Private newType As Boolean


    ''' <summary>
    ''' Starts False until assigned.
    ''' </summary>
    Private BuiltPanel As Boolean
    Private CurrentSelectedType As String   'as currentSelectType, not builtPanelType......!

    ''' <summary>
    ''' Two separate heights rather than one height plus an offset; both start at 0 until set.
    ''' </summary>
    Private HeightNoStatusbar As Integer
    Private HeightStatusbar As Integer

    ''' <summary>
    ''' Stack_Ok, IconGreen and IconRed are independent flags, so nothing in these declarations
    ''' stops both icon flags from being True at once.
    ''' </summary>
    Private Stack_Ok As Boolean
    Private IconGreen As Boolean
    Private IconRed As Boolean

    ''' <summary>
    ''' Starts False; intColorSpecify below starts at 0.
    ''' </summary>
    Private EditColor_PreTile As Boolean
    Private intColorSpecify As Integer
    ''' <summary>
    ''' Each brush starts as Nothing, so filling with one before it is assigned throws a
    ''' NullReferenceException. A SolidBrush holds a GDI+ handle that Dispose releases; replacing a
    ''' field without disposing the old brush leaves that release to finalization.
    ''' </summary>
    Private brush1 As SolidBrush
    Private brush2 As SolidBrush
    Private brush3 As SolidBrush
    Private brush4 As SolidBrush

    ''' <summary>
    ''' The three view flags start False, so a read before any assignment sees the status bar,
    ''' topmost state and tips as off.
    ''' </summary>
    Private boolViewStatusBar As Boolean
    Private boolAlwaysOnTop As Boolean
    Private boolViewTips As Boolean
    ''' <summary>
    ''' Starts False until assigned.
    ''' </summary>
    Private bool_TAG5_IsColor As Boolean
    Private bool_TAG4 As Boolean      '000 do not need to set
    ''' <summary>
    ''' Starts False until assigned.
    ''' </summary>
    Private boolReplaceExistFile As Boolean

    ''' <summary>
    ''' A Short holds only -32768 to 32767; assigning an Integer outside that range raises an
    ''' OverflowException at run time, even with Option Strict Off.
    ''' </summary>
    Private Insert_Level As Short
    'CtrL+left/right
    Private CtrL_Down As Boolean
    ''' <summary>
    ''' Ctrl_Insert and boolCTRL_OKPlace both start False.
    ''' </summary>
    Private Ctrl_Insert As Boolean
    Private boolCTRL_OKPlace As Boolean
    ''' <summary>
    ''' Starts at 0, which is also the first index of any zero-based collection, so 0 does not by
    ''' itself mean that nothing was captured.
    ''' </summary>
    Private Captured_Index As Integer
    Private VZAR As Integer
    Private panelLeft As Integer
    ''' <summary>
    ''' Starts False until assigned.
    ''' </summary>
    Private boolCatalogView As Boolean
    ''' <summary>
    ''' Starts at 0 rather than -1, so before assignment it reads as the first item of a zero-based
    ''' list.
    ''' </summary>
    Private selectedPanelIndex As Integer
    ''' <summary>
    ''' Both editing flags start False.
    ''' </summary>
    Private OptionEditing As Boolean
    Private topCapOptionEditing As Boolean
    ''' <summary>
    ''' A String field starts as Nothing; calling an instance method such as Length on it before
    ''' assignment throws, while VB functions such as Len accept it and return 0.
    ''' </summary>
    Private Tips As String

    'For print
    Private PrintPreview As Boolean
    ''' <summary>
    ''' Starts as Nothing until assigned.
    ''' </summary>
    Private strTag3 As String
    'For connection

    Dim lstTypeHeight As Integer
    ''' <summary>
    ''' A class-level Dim is Private, so this field and the two around it are visible only inside
    ''' frmBuilder.
    ''' </summary>
    Dim newProperty As Boolean

    ''' <summary>
    ''' A Double stores decimal fractions only approximately, so a running sum can drift: adding 0.1
    ''' and 0.2 gives 0.30000000000000004, not 0.3, and equality tests on totals can fail.
    ''' </summary>
    Dim ListPriceTotal As Double
End Class
