Imports PBComm
Imports PBPrint

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ' these two arrays are the radioButtons and tabs (objects) on the page
    Private Pages(15) As RadioButton
    ''' <summary>
    ''' A bound of 15 gives 16 slots, indexes 0 to 15, one for each entry in Pages.
    ''' </summary>
    Private Tab_Page(15) As TabControl

    ' these are separate panels within the outside frame, one is only a border
    Private Outsidepanel(7) As Panel
    'panle for contains pads and lines
    Private Insidepanel(7) As Panel
    'panel for the first shape, adjust the part number after entering sheet size
    Private pnlPartnumber(7) As Panel

    Private lblFramePN(7) As Label

    ' picture in the left hand corner to indicate what the cut out is.
    Private lblFrameOPT(7) As PictureBox
    ''' <summary>
    ''' These hold 7 items, indexes 0 to 6, one fewer than the 8 frame panel arrays.
    ''' </summary>
    Private lblStackOn_Indicator(6) As Label

    Private Expl_Stackon(6) As PictureBox

    ' make sure that we are not in the function for closing the form
    Private Wait As Boolean = False

    ' these are the accordion syles panels to use
    Private StructuralCrossbar(7) As Boolean
    Private SCrossBar(7) As Label

    Private Dragging As Boolean = False

    ' checking for empty ducts
    Private FoundInside(7) As Boolean
    Private FoundOutside(7) As Boolean

    'used for leveling out pads to the same point
    Private PadInside(7) As Integer
    Private PadOutside(7) As Integer

    'book note
    Private Text_Note(2) As String

    ' cursor objects
    Private cPrint As New cPanelTypePreview
    Private cCursors As New cCursor
    Private cCopy As New cCaptureScreen
    Private cmm As New cComm
    Private cColor As New cColorACAD

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even when disposing the components
        ' throws.
        Try
            ' components stays Nothing when the designer added none, and it is only disposed when
            ' disposing is True.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
