' Declares part of the builder form's controls: the main menu strip, a help menu item, a help
' toolbar button and several labels, each held WithEvents so form code can attach handlers through
' Handles clauses.
#Region "Imports"

Imports System.Drawing.Printing

#End Region

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Form Variables, Constants & Enumerations"

#Region "Declare Control"

    ''' <summary>
    ''' Unlike the other fields here, this one is Protected, so only this form and forms derived
    ''' from it can reach the menu strip.
    ''' </summary>
    Protected WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents lblCover_Outside As System.Windows.Forms.Label
    Public WithEvents Label66 As System.Windows.Forms.Label
    Public WithEvents btHelp As System.Windows.Forms.ToolStripButton
    Public WithEvents _lblComm_21 As System.Windows.Forms.Label
    Public WithEvents _lblComm_20 As System.Windows.Forms.Label
    Public WithEvents _lblComm_17 As System.Windows.Forms.Label
    Public WithEvents _lblComm_18 As System.Windows.Forms.Label
    Public WithEvents _lblComm_19 As System.Windows.Forms.Label
    Public WithEvents _lblComm_3 As System.Windows.Forms.Label
    Public WithEvents Label67 As System.Windows.Forms.Label
#End Region

#End Region

End Class
