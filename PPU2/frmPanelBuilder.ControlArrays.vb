' Holds the form's fixed-size arrays of radio buttons, tab controls, pictures, panels and labels,
' plus per-index inside/outside flags and tile counts and PBComm/PBPrint helper objects. The
' constructor builds the designer controls, and Dispose releases the form's components before the
' base form's own disposal.
Imports System
Imports System.IO.Ports
Imports Microsoft.Win32
Imports DragButton
Imports PPU2.ClassPanelBuilder
Imports PPU2.Attrib_Maker
Imports PBComm
Imports PBPrint

Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"

    'Required by the Windows Form Designer
    ''' <summary>
    ''' A VB bound is the top index, so Pages(9) holds ten controls, 0 to 9.
    ''' </summary>
    Private Pages(9) As System.Windows.Forms.RadioButton
    Private Tab_Page(9) As System.Windows.Forms.TabControl
    ''' <summary>
    ''' A bound of 4 gives five entries, indexes 0 to 4, for each of these arrays.
    ''' </summary>
    Private outsidePic(4) As System.Windows.Forms.PictureBox
    Private Outsidepanel(4) As System.Windows.Forms.Panel
    Private Insidepanel(4) As System.Windows.Forms.Panel
    Private OutsideLabel(4) As System.Windows.Forms.Label
    Private InsideLabel(4) As System.Windows.Forms.Label
    Private Frame32(4) As System.Windows.Forms.Label
    Private Frame40(4) As System.Windows.Forms.Label
    Private Frame48(4) As System.Windows.Forms.Label
    Private Frame56(4) As System.Windows.Forms.Label
    Private Frame64(4) As System.Windows.Forms.Label
    Private Frame72(4) As System.Windows.Forms.Label
    Private Frame80(4) As System.Windows.Forms.Label
    ''' <summary>
    ''' A bound of 8 gives nine entries per array.
    ''' </summary>
    Private OutsideMark(8) As System.Windows.Forms.Label
    Private InsideMark(8) As System.Windows.Forms.Label
    Private GlassFrame(2) As System.Windows.Forms.Label
    Private StackOnFrame(1) As System.Windows.Forms.Label
    Private StackOnLabel(1) As System.Windows.Forms.Label
    Private Ex_Fabric(9) As System.Windows.Forms.Label
    Private Ex_Markerboard(1) As System.Windows.Forms.Label
    ''' <summary>
    ''' A bound of 10 gives eleven entries, 0 to 10.
    ''' </summary>
    Private Ex_Special(10) As System.Windows.Forms.Label
    Private Ex_Translucent(10) As System.Windows.Forms.Label
    Private Ex_Wood(10) As System.Windows.Forms.Label
    Private Ex_WallCovering(10) As System.Windows.Forms.Label

#End Region

#Region "Declarations"

    Private Text_Note(2) As String

    ''' <summary>
    ''' Bound 9 matches Pages, so each array has ten entries; Booleans start False and Shorts start
    ''' 0.
    ''' </summary>
    Private FoundInside(9) As Boolean
    Private FoundOutside(9) As Boolean
    Private TileInside(9) As Short
    Private TileOutside(9) As Short

    ''' <summary>
    ''' These field initializers run before the constructor body, so the objects exist before
    ''' InitializeComponent is called.
    ''' </summary>
    Private cmm As New PBComm.cComm
    Private cCursors As New PBComm.cCursor
    Private cCopy As New PBComm.cCaptureScreen
    Private cPrint As New cPanelTypePreview
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, the owned components are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
