' Keeps the form's shared fields, builds its designer controls in the constructor and releases
' them on disposal; the arrays are only sized here, so each element stays Nothing until assigned.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.Math
Imports System.Data.OleDb

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private FLOOR As Integer = 64
    Private verticalthickness As Int16 = 3
    Private WithEvents hrRuler As New Ruler.ctlRuler
    Private WithEvents vtRuler As New Ruler.ctlRuler
    Private WithEvents DockWindowTitlebar As New GradientBar.ctlGradientBar
    Private WithEvents ConfigurationTitlebar As New GradientBar.ctlGradientBar
    Private WithEvents BaseAccessTileBar As New GradientBar.ctlGradientBar
    ''' <summary>
    ''' Bound 9 gives ten elements, indices 0 to 9, as in the other such arrays; picShelf has three.
    ''' </summary>
    Private SizeLabel(9) As Windows.Forms.Label
    Private GroupId(9) As Windows.Forms.Label
    Private PowerLabel(9) As Windows.Forms.Label
    Private verticalLabel(9) As Windows.Forms.Label
    Private picShelf(2) As System.Windows.Forms.PictureBox
    Private picError(9) As System.Windows.Forms.PictureBox
    Private ViewPower As Boolean = True
    Private ViewGroupName As Boolean = True
    Private ViewError As Boolean = True
    Private ViewPartnumber As Boolean = False
    Private boolDockWindow As Boolean = True
    Private PlaceShelvesError(9) As Boolean
    ''' <summary>
    ''' Minus one lies below every valid array index.
    ''' </summary>
    Private storedIndex As Integer = -1
    Private storedCaseIndex As Integer = -1
    Private m_LastSize As New Size
    Private m_LastLocation As New Point

    Dim cmm As New PBComm.cComm
    Dim cCursors As New PBComm.cCursor


    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only on explicit disposal, not finalization, and
        ' skipped when none exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs either way so the form's own resources go too.
        MyBase.Dispose(disposing)
    End Sub

End Class
