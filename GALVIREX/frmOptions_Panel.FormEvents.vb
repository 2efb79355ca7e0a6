Partial Public Class frmOptions_Panel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control is declared WithEvents so that handlers in this class can attach to its events
    ''' through Handles clauses; the GroupBox fields hold the radio buttons as grouped sets.
    ''' </summary>
    Public WithEvents optBeltlinePower_3CNYC As System.Windows.Forms.RadioButton
    Public WithEvents optBaseRaceway_4C3plus1 As System.Windows.Forms.RadioButton
    Public WithEvents optBeltlinePower_4C2plus2 As System.Windows.Forms.RadioButton
    Public WithEvents optBeltlinePower_4C2plus2NYC As System.Windows.Forms.RadioButton
    Public WithEvents optBeltlinePower_4C3plus1 As System.Windows.Forms.RadioButton
    Public WithEvents optBeltlinePower_4C3plus1NYC As System.Windows.Forms.RadioButton
    Public WithEvents optBeltlinePower_Hardwire As System.Windows.Forms.RadioButton
    Public WithEvents chkBelowWorksurface As System.Windows.Forms.CheckBox
    Public WithEvents chkBeltlineHeight As System.Windows.Forms.CheckBox
    Public WithEvents fraBeltlinePower As System.Windows.Forms.GroupBox
    Public WithEvents chkDisplayWindow As System.Windows.Forms.CheckBox
    Public WithEvents opt4Circuit3plus1PowerBaseRacewayOptions As System.Windows.Forms.RadioButton
    Public WithEvents optHardwire As System.Windows.Forms.RadioButton
    Public WithEvents fraPower As System.Windows.Forms.GroupBox

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' Clearing ok before closing makes the FormClosing handler set mDeclare.Cancel to True,
        ' even if an earlier OK attempt had set ok.
        ok = False
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' When OptionOK fails, ok is reset to False and the dialog stays open for correction.
        ok = OptionOK()
        If (ok) Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Does not set e.Cancel, so the form always closes. Only the OK path reports success to
    ''' mDeclare.Cancel.
    ''' </summary>
    Private Sub frmOptions_Panel_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' FormClosing runs on every close, so the last value written to ok decides the outcome
        ' reported through mDeclare.Cancel.
        If (ok) Then
            mDeclare.Cancel = False
        Else
            mDeclare.Cancel = True
        End If
    End Sub

    Private Sub frmOptions_Panel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The checkbox starts from the stored ShowOptionWindow setting.
        If mDeclare.ShowOptionWindow = False Then
            ' Only a False setting leaves the box unchecked, and the Indeterminate state is never
            ' used.
            chkDisplayWindow.CheckState = CheckState.Unchecked
        Else
            chkDisplayWindow.CheckState = CheckState.Checked
        End If

        Me.StartPosition = FormStartPosition.CenterParent
    End Sub

End Class
