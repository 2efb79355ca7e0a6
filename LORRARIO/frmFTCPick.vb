''' <summary>
''' Dialog that picks one of five fabric, wood or open combinations for cPanel(0).FTCType and
''' reports whether the pick was confirmed. Load first resets the type to canceled. Pressing either
''' control of a pair checks the matching option button. OK writes the checked option's type, and
''' Cancel leaves the reset value in place. On every close, the outside Cancel flag is set from Ok.
''' </summary>
Public Class frmFTCPick

    ''' <summary>
    ''' Only cmdOk sets this True, so closing by Cancel or the title bar leaves it False.
    ''' </summary>
    Dim Ok As Boolean

    ''' <summary>
    ''' Either control of this pair checks the same option button; the other four handlers follow
    ''' this pattern.
    ''' </summary>
    Private Sub Fabric_Fabric0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fabric_Fabric0.MouseDown, Fabric_Fabric1.MouseDown
        optFabric_Fabric.Checked = True
    End Sub

    Private Sub Wood_Wood0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Wood_Wood1.MouseDown, Wood_Wood0.MouseDown
        optWood_Wood.Checked = True
    End Sub

    Private Sub Open_Open0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Open_Open0.MouseDown, Open_Open1.MouseDown
        optOpen_Open.Checked = True
    End Sub

    Private Sub Fabric_Wood0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fabric_Wood0.MouseDown, Fabric_Wood1.MouseDown
        optFabric_Wood.Checked = True
    End Sub

    Private Sub Wood_Fabric0_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Wood_Fabric0.MouseDown, Wood_Fabric1.MouseDown
        optWood_Fabric.Checked = True
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        ' If no option is checked, the type becomes FT_Canceled even though Ok is still set True.
        If optFabric_Fabric.Checked Then
            cPanel(0).FTCType = cHWPanel.FTCTypes.FT_Fbrc_Fbrc
        ElseIf optFabric_Wood.Checked Then
            cPanel(0).FTCType = cHWPanel.FTCTypes.FT_Fbrc_Wood
        ElseIf optOpen_Open.Checked Then
            cPanel(0).FTCType = cHWPanel.FTCTypes.FT_Open_Open
        ElseIf optWood_Fabric.Checked Then
            cPanel(0).FTCType = cHWPanel.FTCTypes.FT_Wood_Fbrc
        ElseIf optWood_Wood.Checked Then
            cPanel(0).FTCType = cHWPanel.FTCTypes.FT_Wood_Wood
        Else
            cPanel(0).FTCType = cHWPanel.FTCTypes.FT_Canceled
        End If

        Ok = True
        Me.Close()

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Ok = False
        Me.Close()
    End Sub

    Private Sub frmFTCPick_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs on every close path, so Cancel is True unless OK was clicked.
        Cancel = Not Ok
    End Sub

    Private Sub frmFTCPick_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' Resets first, so a dialog closed without OK leaves the panel canceled rather than
        ' holding an earlier choice.
        cPanel(0).FTCType = cHWPanel.FTCTypes.FT_Canceled
    End Sub
End Class
