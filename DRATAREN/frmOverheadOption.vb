''' <summary>
''' Overhead Options: the case surface, door material and lock of cOverhead(currentOverheadIndex).
''' Open units have no door, so their door choices are disabled. Cancel is set on every close
''' that did not come from OK, as frmBaseUnitOptions does.
''' </summary>
Public Class frmOverheadOption
    ''' <summary>
    ''' Stays False unless btnOK_Click runs first, so closing by the title bar or Cancel leaves it
    ''' False for FormClosed to read.
    ''' </summary>
    Dim oK As Boolean

    Private Sub frmOverheadOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With cOverhead(currentOverheadIndex)
            optWoodCase.Checked = (.CaseSurfaceMaterial = Overhead.OverheadSurfaceMaterial.Wood)
            ' The case has only two choices, so any material other than Wood shows as Laminate and
            ' is saved back as Laminate on OK.
            optLaminateCase.Checked = Not optWoodCase.Checked
            optLaminateDoor.Checked = (.DoorMaterial = cStorage.MaterialOption.Laminate)
            optWoodDoor.Checked = (.DoorMaterial = cStorage.MaterialOption.Wood)
            ' Steel is the fallback: any door material that is neither Laminate nor Wood checks
            ' Steel here and is saved as Steel on OK.
            optSteelDoor.Checked = Not (optLaminateDoor.Checked Or optWoodDoor.Checked)
            chkLock.Checked = (.DoorLock = cStorage.LockOptions.Locking)
            ' Disabling the group keeps the door values as loaded, and FormClosed still writes
            ' them back on OK.
            grpDoor.Enabled = Not (.Unit = Overhead.OverheadStorageUnits.SingleSidedOpen Or .Unit = Overhead.OverheadStorageUnits.DualSidedOpen)
        End With
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        oK = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmOverheadOption_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Cancel = Not oK
        ' On cancel, neither the unit nor typeChanged is touched.
        If Cancel Then Exit Sub
        With cOverhead(currentOverheadIndex)
            If optWoodCase.Checked Then
                .CaseSurfaceMaterial = Overhead.OverheadSurfaceMaterial.Wood
            Else
                .CaseSurfaceMaterial = Overhead.OverheadSurfaceMaterial.Laminate
            End If
            If optLaminateDoor.Checked Then
                .DoorMaterial = cStorage.MaterialOption.Laminate
            ElseIf optWoodDoor.Checked Then
                .DoorMaterial = cStorage.MaterialOption.Wood
            Else
                .DoorMaterial = cStorage.MaterialOption.Steel
            End If
            If chkLock.Checked Then
                .DoorLock = cStorage.LockOptions.Locking
            Else
                .DoorLock = cStorage.LockOptions.None
            End If
        End With
        ' Set only after all three values are stored.
        typeChanged = True
    End Sub
End Class
