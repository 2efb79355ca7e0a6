' Declares three public Label fields and one ToolStripMenuItem field on the form, all WithEvents,
' so Handles clauses can bind to their events.
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    Public WithEvents lblRacewayPower_0 As System.Windows.Forms.Label
    Public WithEvents lblCover_Inside As System.Windows.Forms.Label
    Public WithEvents lblRacewayPower_1 As System.Windows.Forms.Label
    Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
End Class
