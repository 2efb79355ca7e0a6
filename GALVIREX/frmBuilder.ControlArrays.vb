' Holds the frmBuilder form's control arrays, its drag, selection and tile state, and its helper
' objects, along with a constructor that only builds the designer controls and a Dispose that
' releases them. Nothing here fills the arrays, so each element starts as Nothing until other code
' assigns it.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO.Ports
Imports System.Threading.Thread
Imports C1.Win.C1Command
Imports System.Data.SqlClient


Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so Pages(13) holds 14 elements, indices 0 to 13,
    ''' and every array below follows the same rule.
    ''' </summary>
    Dim Pages(13) As System.Windows.Forms.RadioButton
    Dim Tab_Page(13) As System.Windows.Forms.TabControl
    Dim Ex_BaseFrame(5) As System.Windows.Forms.PictureBox
    Dim Ex_OpenBaseFrame(5) As System.Windows.Forms.PictureBox
    Dim Ex_GlassFrame(4) As System.Windows.Forms.PictureBox
    Dim Ex_GlassFrame0(4) As System.Windows.Forms.PictureBox
    Dim Ex_AddFrame(2) As System.Windows.Forms.PictureBox
    Public MarkOutside(8) As System.Windows.Forms.Label
    Public MarkInside(8) As System.Windows.Forms.Label
    Public InsideStackOn(3) As System.Windows.Forms.Label
    Public OutsideStackOn(3) As System.Windows.Forms.Label
    Dim PanelOptions(6) As System.Windows.Forms.PictureBox
    Dim lblFramePN(2) As System.Windows.Forms.Label
    Dim lblFrameOPT(2) As System.Windows.Forms.PictureBox
    Dim pnlPartnumber(2) As System.Windows.Forms.Panel

    Dim Dragging As Boolean = False
    Dim Wait As Boolean = False
    Dim SelectedPoint(3) As Single
    Dim SaveSelectedPoint(3) As Single
    Dim Text_Note(2) As String
    ''' <summary>
    ''' Each of these flag and tile arrays has 12 slots, indices 0 to 11.
    ''' </summary>
    Dim boolFoundInside(11) As Boolean
    Dim boolFoundOutside(11) As Boolean
    Dim intTileInside(11) As Short
    Dim intTileOutside(11) As Short

    Dim cCursors As New PBComm.cCursor
    Dim cCopy As New PBComm.cCaptureScreen
    Dim cmm As New PBComm.cComm
    Dim cPrint As New PBPrint.cPanelTypePreview

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even if disposing the components container
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
