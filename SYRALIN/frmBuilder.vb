Option Explicit On
Imports Ruler
Imports GradientBar
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


#Region "List"

    ''' <summary>
    ''' The shelf controls run from CtlShelves0 to CtlShelves39, forty in all, and there is no
    ''' CtlShelves40. Any index used to pick one by its number has to stay between 0 and 39.
    ''' </summary>
    Friend WithEvents CtlShelves1 As ctlShelves
    Friend WithEvents CtlShelves2 As ctlShelves
    Friend WithEvents CtlShelves3 As ctlShelves
    Friend WithEvents CtlShelves4 As ctlShelves
    Friend WithEvents CtlShelves5 As ctlShelves
    Friend WithEvents CtlShelves6 As ctlShelves
    Friend WithEvents CtlShelves7 As ctlShelves
    Friend WithEvents CtlShelves8 As ctlShelves
    Friend WithEvents CtlShelves9 As ctlShelves
    Friend WithEvents CtlShelves10 As ctlShelves
    Friend WithEvents CtlShelves11 As ctlShelves
    Friend WithEvents CtlShelves12 As ctlShelves
    Friend WithEvents CtlShelves13 As ctlShelves
    Friend WithEvents CtlShelves14 As ctlShelves
    Friend WithEvents CtlShelves15 As ctlShelves
    Friend WithEvents CtlShelves16 As ctlShelves
    Friend WithEvents CtlShelves17 As ctlShelves
    Friend WithEvents CtlShelves18 As ctlShelves
    Friend WithEvents CtlShelves19 As ctlShelves
    Friend WithEvents CtlShelves20 As ctlShelves
    Friend WithEvents CtlShelves21 As ctlShelves
    Friend WithEvents CtlShelves22 As ctlShelves
    Friend WithEvents CtlShelves23 As ctlShelves
    Friend WithEvents CtlShelves24 As ctlShelves
    Friend WithEvents CtlShelves25 As ctlShelves
    Friend WithEvents CtlShelves26 As ctlShelves
    Friend WithEvents CtlShelves27 As ctlShelves
    Friend WithEvents CtlShelves28 As ctlShelves
    Friend WithEvents CtlShelves29 As ctlShelves
    Friend WithEvents CtlShelves30 As ctlShelves
    Friend WithEvents mnuPopUpCaseProperty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPopUpCaseChangeMaterials As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuChangeMaterialVeneer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuChangeMaterialLaminate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbFlipFront As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbBuiltPlace As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPopUpCopyLateralFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents optRemoveFloorShelf As System.Windows.Forms.RadioButton
    Friend WithEvents optremoveCredenzaTop As System.Windows.Forms.RadioButton
    Friend WithEvents mnuPopupCopyAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnupopUpCaseCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPopupShelvesMatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents sp1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtGroupID As System.Windows.Forms.TextBox
    Friend WithEvents tblCatalogView As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuCatalogView_Case As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCatalogView_Shelf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCatalogView_Lateral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbBack As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
#End Region

#Region "Variable"
    ''' <summary>
    ''' These four values are compile-time constants. Each use is replaced by its number when the
    ''' class is compiled, so a change here applies everywhere only after a rebuild.
    ''' </summary>
    Private Const WHITE_SPACE As Integer = 50
    Private Const BOTTOMPOINT As Integer = 438
    Private Const roomBoard As Integer = 9              'distance in cicle between start and stop posibility to place furniture
    Private Const AccessDoorLabelLength As Integer = 80

    ''' <summary>
    ''' m_Drag starts False. m_mouseX, m_mouseY, mouseX and mouseY start at 0 until a mouse event
    ''' stores a position.
    ''' </summary>
    Private m_Drag As Boolean
    Private m_mouseX As Integer
    Private m_mouseY As Integer
    Private mouseX As Integer
    Private mouseY As Integer
    Private ShowPropertyWindow As Boolean
    Private boolAutoHide As Boolean                 'only use this in checkGradient bar is doubleClock event method to red whether is dock window  mode, make sure it does run twice intheraction
    ''' <summary>
    ''' ShelfPlacement starts as Nothing. Calling a String member such as Length on it before it is
    ''' assigned throws NullReferenceException.
    ''' </summary>
    Private ShelfPlacement As String                       'keep trac off where we are placing the items (either drop or click)
    ''' <summary>
    ''' The three hover flags start False, so the pointer counts as off the shelf top and both legs
    ''' until a mouse event sets them.
    ''' </summary>
    Private mouseOnTopSurface As Boolean            'to check whether mouse on the shelves (top surface)
    Private mouseOnRightLeg As Boolean              'mouse is hovering over right leg
    Private mouseOnLeftLeg As Boolean               'mouse is hovering over left leg
    ''' <summary>
    ''' Ctrl_OK_Place, Ok_Insert_Case, Ctrl_Down and CopyAllSuspendeShelves all start False.
    ''' </summary>
    Private Ctrl_OK_Place As Boolean                'special place shelf rule
    Private Ok_Insert_Case As Boolean               'to check Case placed on the wall is ok to place ? True < = = > OK insert case,  please see function CaseOnWOrkwall()
    Private Ctrl_Down As Boolean                    ' using this for just in case when pressing shift key
    Private CopyAllSuspendeShelves As Boolean       'check this parameter when copy all shelves in this case will delete teh shelves in other threre cases
    ''' <summary>
    ''' TOPPOINT is likewise a variable, not a constant, and starts at 0. Unlike BOTTOMPOINT, its
    ''' value can change while the form runs.
    ''' </summary>
    Private TOPPOINT As Integer                         'from toppage to end  -18
    ''' <summary>
    ''' allowMoveWindow, AllowDragResize, resizeHeight and minsize all start False. Moving and drag
    ''' resizing stay off until code enables them.
    ''' </summary>
    Private allowMoveWindow As Boolean
    Private AllowDragResize As Boolean                  'for sizing with pannel
    Private resizeHeight As Boolean                     'for resize for height paramenter
    Private minsize As Boolean                         'for resize for min paramenter
    ''' <summary>
    ''' PreWidth, PreTop, starttop, TotalWidth and Resize_XY all start at 0. A calculation that
    ''' reads one before the first resize or drag sees 0.
    ''' </summary>
    Private PreWidth As Integer
    Private PreTop As Integer
    Private starttop As Integer
    Private TotalWidth As Integer
    Private Resize_XY As Integer
    ''' <summary>
    ''' IsFullCase starts False, so placement is not blocked until code marks a case as full.
    ''' </summary>
    Private IsFullCase As Boolean                        ' bnot allow another place if one case is full
    ''' <summary>
    ''' boolViewRuler and AllowMeasure start False, so the ruler view and measuring are off when the
    ''' form is created.
    ''' </summary>
    Private boolViewRuler As Boolean
    Private AllowMeasure As Boolean                      ' used for measure hand between two cases   true => measure one shelf
    Private ResizeDistance As Integer                   ' Just to keep the resize temporary from last case
    ''' <summary>
    ''' Ok_Place starts False. Per its comment, it is set from another function rather than computed
    ''' here.
    ''' </summary>
    Private Ok_Place As Boolean                         'this is go from another function now  when recieve workwall commincations
    ''' <summary>
    ''' LastCaseRight, BeforResizeCase and BeforResizeDrawer start at 0 until the first resize
    ''' stores a value in them.
    ''' </summary>
    Private LastCaseRight As Integer                    ' This is to keep the last Case right when resize a room '
    Private BeforResizeCase As Integer
    Private BeforResizeDrawer As Integer
    ''' <summary>
    ''' ScrollVisible starts False and DefaultRoomWidth starts at 0 until code assigns them.
    ''' </summary>
    Private ScrollVisible As Boolean
    Private DefaultRoomWidth As Integer
    ''' <summary>
    ''' boolCatalogView starts False. The form therefore opens outside catalog view until code sets
    ''' it.
    ''' </summary>
    Private boolCatalogView As Boolean
#End Region

End Class
