' Declares the builder form's designer controls, its layout constants and the instance state kept
' for component placement, views, scrolling and file status. The imports bring the storage types,
' 2-D drawing, regular expressions and file I/O into scope for the class. Storage components and
' their part-number labels and option picture boxes are held in WithEvents fields, so any Handles
' clauses follow whichever object is currently assigned. All other fields are plain values that
' start at their type defaults until something assigns them.
Imports C1.Win.C1Command 'this declaration used to execute easy access to laybout file

Imports DRATAREN.cStorage
Imports DRATAREN.cStorageTypes

Imports DRATAREN.GetHutchValue
Imports System.Drawing.Drawing2D

Imports System.Text.RegularExpressions  'for inch convert logic

Imports System.IO

''' <summary>
''' Main Screen to design and placement
''' This class will only does not only determine availability of components to be added
''' but also control availability of components
''' </summary>
''' <remarks></remarks>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend scope makes these designer-created controls reachable from anywhere in the same
    ''' assembly, and WithEvents lets methods declared with Handles receive their events.
    ''' </summary>
    Friend WithEvents lblHandleHorizontal As System.Windows.Forms.Label
    Friend WithEvents grpHight As System.Windows.Forms.GroupBox
    Friend WithEvents optOneOneHalf As System.Windows.Forms.RadioButton
    Friend WithEvents optTwo As System.Windows.Forms.RadioButton
    Friend WithEvents optOne As System.Windows.Forms.RadioButton
    Friend WithEvents lblBar As System.Windows.Forms.Label
    Friend WithEvents cboWidth As System.Windows.Forms.ComboBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Open_1and1HalfHD As System.Windows.Forms.Panel
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Open_2HD As System.Windows.Forms.Panel
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Open_1HD As System.Windows.Forms.Panel
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents BaseUnitType16 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents lblBaseUnitBack As System.Windows.Forms.Label
    Friend WithEvents lblStorageTop As System.Windows.Forms.Label
    Friend WithEvents lblBaseUnit As System.Windows.Forms.Label
    Friend WithEvents mnuChangeBack As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BaseUnitType17 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents DoubleSlidingDoor_1and1HalfHT As System.Windows.Forms.Panel
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents DoubleSlidingDoor_1HT As System.Windows.Forms.Panel
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents tabctrlDesign As System.Windows.Forms.TabControl
    Friend WithEvents tabBaseUnit As System.Windows.Forms.TabPage
    Friend WithEvents tabStanchionKit As System.Windows.Forms.TabPage
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label276 As System.Windows.Forms.Label
    Friend WithEvents Hutch_Shelf_L As System.Windows.Forms.PictureBox
    Friend WithEvents grpSinglesidedHingedDoor As System.Windows.Forms.GroupBox
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents PicSingleSidedHingedDoor_Full As System.Windows.Forms.PictureBox
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents PicSingleSidedHingedDoor_OpenLeft As System.Windows.Forms.PictureBox
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents PicSingleSidedHingedDoor_OpenRight As System.Windows.Forms.PictureBox
    Friend WithEvents grpSingleSidedSlidingDoor As System.Windows.Forms.GroupBox
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents picSingleSidedDoubleDoor_SlidingRight As System.Windows.Forms.PictureBox
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents picSingleSidedDoubleDoor_SlidingLeft As System.Windows.Forms.PictureBox
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents picSingleSidedSlidingDoor_SlidingRight As System.Windows.Forms.PictureBox
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents picSingleSidedSlidingDoor_SlidingLeft As System.Windows.Forms.PictureBox
    Friend WithEvents grpSingleSidedOpen As System.Windows.Forms.GroupBox
    Friend WithEvents mnuCatalogView_HutchShelf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCmbHutchShelf As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCatalogView_Overhead As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlDesign As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlType As System.Windows.Forms.Panel

#Region "Constants and Declarations"

    ' Constants
    Const YIP_facingFront As Double = 0.0F
    ''' <summary>
    ''' YIP_facingFront above is typed Double but written with a Single (F) suffix; because the
    ''' literal is zero, the widening conversion loses nothing. The two constants differ by 16.42.
    ''' </summary>
    Const YIP_facingBack As Double = -16.42

    ''' <summary>
    ''' Private Integer fields start at 0, so BOTTOMPOINT and TOPPOINT both read 0 until assigned.
    ''' </summary>
    Private BOTTOMPOINT As Integer
    Private TOPPOINT As Integer


    ''' <summary>
    ''' These three positions are separate Integers, each 0 until set, so one can be updated without
    ''' disturbing the others.
    ''' </summary>
    Private LastCaseRight As Integer
    Private LastCaseRightSideTwo As Integer
    Private LastCaseRightSideOne As Integer

    ''' <summary>
    ''' Const members are compile-time values substituted where they are used, so they cannot change
    ''' at run time and are not stored per form instance.
    ''' </summary>
    Private Const WHITE_SPACE as Integer = 60

    Private Const RoomAllowance As Integer = 62

    ''' <summary>
    ''' Three caption strings, one for each component group: stanchion kit with hutch shelf,
    ''' overhead, and lower storage.
    ''' </summary>
    Private Const stanchionKitPropertyText as String = "Stanchion Kit / Hutchshelf Properties"
    Private Const overheadPropertyText as String = "Overhead Properties"
    Private Const lowerStoragePropetyText as String = "Lower Storage Properties"


    Private Const RulerHeight as Integer = 24

    Private Const DragDropAllowance As Integer = 8 '8 px border for drag and drop

    ''' <summary>
    ''' Fixed message text, kept as a constant so every use shows the same wording.
    ''' </summary>
    Private Const InvalidInLineModel as String = "Invalid In-Line Planning Model"

    Private Const TopViewTopOne As Integer = 49

#End Region

    ' Storage Type controls

    Private BaseUnitConfigurationTypePage() As TabControl
    Private theTotalStorageHeight As Integer

    ''' <summary>
    ''' Arrays declared with empty parentheses and no bounds are Nothing until assigned or ReDim'd.
    ''' Indexing them or reading Length before that throws NullReferenceException.
    ''' </summary>
    Private BaseUnitOneHighPage() As Panel
    Private BaseUnitTwoHighPage() As Panel
    Private BaseUnitOneAndOneHalfHighPage() As Panel

    ''' <summary>
    ''' Booleans default to False, so Preview is off until set.
    ''' </summary>
    Private Preview As Boolean


    ''' <summary>
    ''' For a Private WithEvents field, reassigning it detaches Handles-bound handlers from the old
    ''' object and attaches them to the new one. Setting it to Nothing detaches them entirely.
    ''' </summary>
    Private WithEvents _lblBasePartNumber As Label
    Private WithEvents _lblBackPartnumber As Label

    Private WithEvents _lblTopPartnumber As Label
    Private WithEvents _lblStanchionKitPartnumber As Label
    Private WithEvents _lblHutchShelfPartnumber As Label
    Private WithEvents _lblOverheadPartnumber As Label
    Private WithEvents _lblTotalStorageHeight As Label

    ''' <summary>
    ''' Accessory shelves are tracked in pairs, each with its own part-number label and quantity
    ''' label.
    ''' </summary>
    Private WithEvents _lblAccessorShelf1Parnumber As Label
    Private WithEvents _lblAccessorShelf2Parnumber As Label

    Private WithEvents _lblAccessorShelf1QTY As Label
    Private WithEvents _lblAccessorShelf2QTY As Label

    ''' <summary>
    ''' One option picture box per component kind, each declared WithEvents so its clicks and other
    ''' events can be bound with Handles.
    ''' </summary>
    Private WithEvents _picOptionHutchShelf As PictureBox
    Private WithEvents _picOptionStanchionKit As PictureBox
    Private WithEvents _picOptionBase As PictureBox
    Private WithEvents _picOptionBaseTop As PictureBox
    Private WithEvents _picOptionBaseBack As PictureBox
    Private WithEvents _picOptionOverhead As PictureBox



    Private WithEvents _picOptionAccessorShelf1 As PictureBox
    Private WithEvents _picOptionAccessorShelf2 As PictureBox


    ' Storage components
    Private WithEvents _cBaseUnit As BaseUnit
    ''' <summary>
    ''' Both this field and _cBaseUnit are of type BaseUnit but are separate fields. Each can
    ''' reference a different instance, and each raises its own events.
    ''' </summary>
    Private WithEvents _cBaseTopView As BaseUnit
    Private WithEvents _StanchionKit As StanchionKit
    Private WithEvents _StanchionKitTopView As StanchionKit
    Private WithEvents _hutchShelf As HutchShelf
    Private WithEvents _storageTop As BaseUnitTop
    Private WithEvents _overhead As Overhead
    Private WithEvents _fillerPanel As FillerPanel


    ' Cursors

    ' Accessory Shelf part number lable

    ' Storage options

    Private SelectedListIndex As Integer

    ' Variable used to temporarily hold width of selected type after a base is placed in the room.
    Private TrueLength As Double

    ''' <summary>
    ''' Double fields start at 0.0 until assigned.
    ''' </summary>
    Private DefaultRoomWidth As Double
    Private ScrollVisible As Boolean

    ' Drag and Drop attributes
    Private m_mouseX As Integer
    ''' <summary>
    ''' Two independent coordinate pairs are declared, m_mouseX/m_mouseY and mouseX/mouseY, so two
    ''' mouse positions can be held at the same time.
    ''' </summary>
    Private m_mouseY As Integer
    Private mouseX As Integer
    Private mouseY As Integer

    Private Ok_Place As Boolean

    ' Prevent a normal Letfclick from causing an issue.
    Private AllowDragResize As Boolean

    ''' <summary>
    ''' Widths are kept as Integers, so any fractional width has to be rounded or truncated before
    ''' it is stored here.
    ''' </summary>
    Private currentSelectedBaseWidth As Integer
    Private CurrentSelectedBaseTopWidth As Integer
    Private CurrentSelectedStanchionKitWidth As Integer
    Private Resize_XY As Integer

    Private DesignRoomTop As Integer
    Private DesignRoomLeft As Integer

    ''' <summary>
    ''' Point is a structure, so mouse_offset starts at (0, 0) rather than Nothing, and assigning it
    ''' copies X and Y.
    ''' </summary>
    Private mouse_offset As Point

    Private TotalBaseWidth As Integer

    Private newStanchionkitWidth as StorageWidth

    ''' <summary>
    ''' String fields start as Nothing, not as an empty string, so code must handle the unassigned
    ''' case before calling instance members on them.
    ''' </summary>
    Private SavedStanchionWidthText As String
    Private CurrentSelectedType As String

    Private StorageTypeName As String

    ''' <summary>
    ''' These view flags all start False until assigned.
    ''' </summary>
    Private boolCatalogView As Boolean
    Private boolViewStatusBar As Boolean
    Private boolViewTips As Boolean
    Private boolAlwaysOnTop As Boolean

    Private boolShowTopView As Boolean

    ''' <summary>
    ''' The status-bar height pair is stored separately, so the form height for each state can be
    ''' kept without recalculating it.
    ''' </summary>
    Private HeightNoStatusbar As Integer
    Private HeightStatusbar As Integer

    Private newProperty As Boolean
    Private boolReplaceExistFile As Boolean

    Private FileOpened As Boolean

    Private Tips As String

    ''' <summary>
    ''' Both scroll values start at 0, so any difference between them is zero until one of them is
    ''' assigned.
    ''' </summary>
    Private NewScrollValue As Integer
    Private OldScrollValue As Integer

    Private ValidateAttachment As Boolean

    ''' <summary>
    ''' Holds message text built up during checks; it is Nothing until first assigned.
    ''' </summary>
    Private errCheckMsg As String

    Private totalGangingBracket As Integer

    ''' <summary>
    ''' Lengths for the two sides are stored separately, and sideOneDone (False by default) records
    ''' completion of the first side only.
    ''' </summary>
    Private lengthOfSideOne As Integer


    Private lengthOfSideTwo As Integer

    Private sideOneDone As Boolean

    ''' <summary>
    ''' FileSaved starts False for every new form instance.
    ''' </summary>
    Private FileSaved As Boolean


End Class
