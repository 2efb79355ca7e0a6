''' <summary>
''' Sets the horizontal power and the flip tops of the current case. Flip tops are offered on
''' file enclosures and on workwall reference types, as the power label shows them.
''' </summary>
Partial Public Class frmPowerOptions
    Inherits System.Windows.Forms.Form

    Private Sub frmPowerOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With _FileCase(CurrentCaseIndex)
            cboPower.SelectedIndex = .HorizontalPower
            cboFTU.SelectedIndex = .FTU
            cboFTU.Enabled = PatternType <> clsPatterns.PatternTypes.Workwall OrElse _
                .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_L OrElse _
                .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_R OrElse _
                .HorizontalType = clsPatterns.HorizontalTypes.ReferenceTop
        End With
        Me.Location = New System.Drawing.Point(MPosition.X, MPosition.Y)
    End Sub

    Private Sub bntOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntOk.Click
        With _FileCase(CurrentCaseIndex)
            If .HorizontalPower <> cboPower.SelectedIndex Or .FTU <> cboFTU.SelectedIndex Then Changed = True
            .HorizontalPower = Patterns.ConverteStringToPowerOption(cboPower.Text)
            .FTU = cboFTU.SelectedIndex
        End With
        Me.Close()
    End Sub

    Private Sub bntCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntCancel.Click
        Me.Close()
    End Sub

End Class
