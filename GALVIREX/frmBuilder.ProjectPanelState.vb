' Declares toolbar, label and event-source fields for the builder form, plus two routines that
' switch the same five controls (print, print preview, save, the type combo box and help) off or
' on together.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unlike the public labels, the toolbar is Protected, so only this form and forms derived from
    ''' it can reach it.
    ''' </summary>
    Protected WithEvents MnuToolBar As System.Windows.Forms.ToolStrip
    Public WithEvents Label133 As System.Windows.Forms.Label
    Public WithEvents Label134 As System.Windows.Forms.Label
    Public WithEvents Label131 As System.Windows.Forms.Label
    Public WithEvents Label132 As System.Windows.Forms.Label
    Public WithEvents Label102 As System.Windows.Forms.Label
    Public WithEvents Label103 As System.Windows.Forms.Label
    Public WithEvents Label101 As System.Windows.Forms.Label
    Public WithEvents Label100 As System.Windows.Forms.Label
    Public WithEvents Label137 As System.Windows.Forms.Label
    Public WithEvents Label138 As System.Windows.Forms.Label
    Public WithEvents Label135 As System.Windows.Forms.Label
    Public WithEvents Label136 As System.Windows.Forms.Label
    Public WithEvents Label139 As System.Windows.Forms.Label
    Public WithEvents Label140 As System.Windows.Forms.Label
    Public WithEvents Label141 As System.Windows.Forms.Label
    Public WithEvents Label142 As System.Windows.Forms.Label

#Region " Privates "
    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the class attach to this object's events through
    ''' Handles clauses.
    ''' </summary>
    Private WithEvents _HCPAd As HCPAD
#End Region

#Region " Open "
    ''' <summary>
    ''' Sets the five controls to disabled; EnableProjectPanel re-enables exactly the same five.
    ''' </summary>
    Private Sub DisableProjectPanel()
        mnuPrint.Enabled = False
        mnuPrintPreview.Enabled = False
        mnuSave.Enabled = False
        cboTypes.Enabled = False
        mnuHelp.Enabled = False
    End Sub

    ''' <summary>
    ''' Mirror of DisableProjectPanel, so a control added to only one of the two lists would stay
    ''' stuck in one state.
    ''' </summary>
    Private Sub EnableProjectPanel()
        mnuPrint.Enabled = True
        mnuPrintPreview.Enabled = True
        mnuSave.Enabled = True
        cboTypes.Enabled = True
        mnuHelp.Enabled = True
    End Sub
#End Region

End Class
