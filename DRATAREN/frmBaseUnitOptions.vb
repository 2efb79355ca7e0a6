' A Windows Forms dialog for choosing base unit options, with combo boxes, labels, a panel, radio
' buttons, a door pull group box, a display window check box and two flow layout panels. The
' constructor builds these controls, and Dispose releases the component container before the base
' form cleans up.
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBaseUnitOptions
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls' events, and Friend lets other code
    ''' in the assembly reach them.
    ''' </summary>
    Friend WithEvents cboTripleOpenCenter_1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cboDoubleOpenAndFunctional_FunctionalSide_2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pnlAccessoryShelf As System.Windows.Forms.Panel
    ''' <summary>
    ''' Radio buttons exclude each other only within the same parent container.
    ''' </summary>
    Friend WithEvents optClassic As System.Windows.Forms.RadioButton
    Friend WithEvents optLinear As System.Windows.Forms.RadioButton
    Friend WithEvents optCrescent As System.Windows.Forms.RadioButton
    Friend WithEvents optTaper As System.Windows.Forms.RadioButton
    Friend WithEvents optRadius As System.Windows.Forms.RadioButton
    Friend WithEvents optElips As System.Windows.Forms.RadioButton
    Friend WithEvents optNonePull As System.Windows.Forms.RadioButton
    Friend WithEvents optNoneBack As System.Windows.Forms.RadioButton
    Friend WithEvents grpDoorPullOptions As System.Windows.Forms.GroupBox
    Friend WithEvents optTouchLatch As System.Windows.Forms.RadioButton
    Friend WithEvents optchDrawerPull As System.Windows.Forms.RadioButton
    Friend WithEvents chkDisplayWindow As System.Windows.Forms.CheckBox
    Friend WithEvents flwOpt As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents flwOpt2 As System.Windows.Forms.FlowLayoutPanel

    Dim oK As Boolean

    ''' <summary>
    ''' InitializeComponent must run first so that the control fields hold controls before any
    ''' handler or caller uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, the call comes from finalization, and managed objects must
            ' not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Being in Finally, this runs even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
