' Runs when the base-unit options form closes and fills an accessory-shelf count list. On close,
' Cancel is the inverse of oK, so OptionOK runs only when oK is true. setAccessoryShelfOption
' offers counts by unit height: one high gives 1–2, one and a half high 1–3, and two high 1–4.
Imports System.Math
Partial Public Class frmBaseUnitOptions
    Inherits System.Windows.Forms.Form

    Private Sub frmBaseUnitOptions_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Set the cancel property if cancel was selected

        'Handles if they exit using the X
        Cancel = Not oK
        If Not Cancel Then
            OptionOK()
        Else
            ' A cancelled close skips OptionOK and sets currentBaseTopIndex to -1.
            currentBaseTopIndex = -1
        End If
    End Sub

    Private Sub setAccessoryShelfOption(ByVal I As Integer)
        Dim b As BaseUnit = cBase(I)

        ' Any other height adds nothing, and AddRange appends to any items already in the list.
        Select Case (b.BUHeight)
            Case cStorage.BaseUnitHeight.One_High
                cboSingleOpenAndFunctional_1.Items.AddRange(New Object() {"1", "2"})
            Case cStorage.BaseUnitHeight.Two_High
                cboSingleOpenAndFunctional_1.Items.AddRange(New Object() {"1", "2", "3", "4"})
            Case cStorage.BaseUnitHeight.One_One_Half_High
                cboSingleOpenAndFunctional_1.Items.AddRange(New Object() {"1", "2", "3"})
        End Select


        b = Nothing
    End Sub
End Class
