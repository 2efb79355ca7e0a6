' Declares the shared state of a partial form class: fixed caption strings, arrays of labels and
' picture boxes, and index fields that start at -1. The form also gets its constructor and its
' disposal logic here. Nothing in the class fills the arrays, so any code that reads a slot must
' first check it for Nothing.
Imports DRATAREN.globalClass
Imports PBComm

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "DIMs"

    ' *** Building block PartNumber***
    Private backPNCaption As String = "BackPartNumber"
    ''' <summary>
    ''' These are instance fields, not constants, so each form instance holds its own caption text,
    ''' and any of them could be reassigned at run time.
    ''' </summary>
    Private OverheadPNCaption As String = "OverheadPartNumber"
    Private topPNCaption As String = "TopPartNumber"
    Private stanchion1PNCaption As String = "StanchionKitPartNumber1"
    Private hutchshelf1PNCaption As String = "HutchShelfPartNumber1"
    Private basePNCaption As String = "BasePartNumber"
    Private stanchionKitOption3 As String = "StanchionKitOption3"
    Private stanchionKitOption2 As String = "StanchionKitOption2"
    Private stanchionKitOption1 As String = "StanchionKitOption1"
    Private hutchShelfOption3 As String = "HutchShelfOption3"
    Private hutchshelfOption2 As String = "HutchShelfOption2"
    Private hutchShelfOption1 As String = "HutchShelfOption1"
    Private baseBackOption As String = "BaseBackOption"
    Private overheadOption As String = "OverheadOption"
    Private baseTopOption As String = "BaseTopOption"
    Private baseOption As String = "BaseOption"

    ' *** Mouse pointer icons ***
    Private cCursors As New cCursor

    'Click boxes
    Private lblBasePartNumber(9) As Windows.Forms.Label

    ''' <summary>
    ''' In Visual Basic the bound (9) is the highest index, so each of these arrays has ten slots, 0
    ''' through 9.
    ''' </summary>
    Private lblBackPartnumber(9) As Windows.Forms.Label

    Private lblTopPartnumber(9) As Windows.Forms.Label

    ''' <summary>
    ''' The bound (30) gives 31 slots, 0 through 30, for the stanchion kit and hutch shelf arrays.
    ''' </summary>
    Private lblStanchionKitPartnumber(30) As Windows.Forms.Label

    Private lblHutchShelfPartNumber(30) As Windows.Forms.Label

    Private lblOverheadPartnumber(9) As Windows.Forms.Label

    Private lblTotalStorageHeight(9) As Windows.Forms.Label

    Private lblAccessoryShelf1Partnumber(9) As System.Windows.Forms.Label

    Private lblAccessoryShelf2Partnumber(9) As Windows.Forms.Label

    Private lblAccessoryShelf2QTY(9) As System.Windows.Forms.Label

    Private lblAccessoryShelf1QTY(9) As Windows.Forms.Label

    'Text box picture boxes
    Private picOptionBase(9) As Windows.Forms.PictureBox
    ''' <summary>
    ''' The picture box arrays use the same bounds as the label arrays: ten slots for most, 31 for
    ''' stanchion kit and hutch shelf.
    ''' </summary>
    Private picOptionBaseTop(9) As System.Windows.Forms.PictureBox
    Private picOptionBaseBack(9) As System.Windows.Forms.PictureBox
    Private picOptionStanchionKit(30) As System.Windows.Forms.PictureBox
    Private picOptionHutchshelf(30) As System.Windows.Forms.PictureBox
    Private picOptionOverhead(9) As System.Windows.Forms.PictureBox

    Private picOptAccessoryShelf1(9) As Windows.Forms.PictureBox
    Private picOptAccessoryShelf2(9) As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' The starting value -1 lies outside every array's 0-based range, so it can never match a real
    ''' slot.
    ''' </summary>
    Private storedIndex As Integer = -1
    Private storedBaseIndex As Integer = -1
    Private newType As Boolean = True
    Private oppositeOfCurrent As Integer = -1

#End Region

    ''' <summary>
    ''' InitializeComponent has to run first so the designer controls exist before anything uses
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose, where disposing is True, and
            ' not on the finalizer path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this call sits in Finally, the base form is still disposed even if releasing
            ' the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
