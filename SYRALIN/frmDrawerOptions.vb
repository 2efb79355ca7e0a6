''' <summary>
''' A dialog for choosing a drawer front, a pull style and, for DP_22 depth only, a backer for the
''' current drawer's file case. Load fills the controls from shared state (NewFront, NewPull,
''' NewDepth, CurrentDrawerIndex, _Drawer, _FileCase). OK writes the choices back to NewFront,
''' NewPull and NewFEBacker and sets Changed when any of them differs from the stored drawer or
''' case. Cancel sets CancelOption instead, so callers can tell the two closes apart.
''' </summary>
Public Class frmDrawerOptions

#Region "Form Events"
    ' Form Handling
    Private Sub OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntOK.Click
        Dim Drawer As ctlDrawer
        ' The prompt texts count as no selection, so the form stays open until both combos hold
        ' real values.
        If cboFronts.Text = "Select drawer front" Or cboFronts.Text = "" Or cboPull.Text = "" Or cboPull.Text = "Select pull style" Then
            MsgBox("Select drawer front and pull style.", MsgBoxStyle.Critical)
        Else
            NewFront = FileEnclosure.ConverteStringToFront(Trim(cboFronts.Text))
            NewPull = FileEnclosure.ConverteStringToPull(Trim(cboPull.Text))


            ' Backers apply only to DP_22, matching the group enabled in Load; other depths, or no
            ' option checked, give None.
            If NewDepth = clsPatterns.Depth.DP_22 Then
                If optVeneer.Checked Then
                    NewFEBacker = clsFileEnclosure.Backers.Veneer
                ElseIf optLaminate.Checked Then
                    NewFEBacker = clsFileEnclosure.Backers.Laminate
                Else
                    NewFEBacker = clsFileEnclosure.Backers.None
                End If
            Else
                NewFEBacker = clsFileEnclosure.Backers.None
            End If

            Drawer = _Drawer(CurrentDrawerIndex)
            ' Changed is only ever set to True here and never reset, so an earlier change survives
            ' an OK with no differences.
            If NewFront <> Drawer.Front Or NewPull <> Drawer.Pull Or NewFEBacker <> _FileCase(Drawer.BaseCaseIndex).FEBacker Then
                If Not Changed Then
                    Changed = True
                End If
            End If
            Drawer = Nothing
            Me.Close()
        End If

    End Sub
    Private Sub frmDrawerOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cleared on each load so an earlier Cancel does not carry over.
        CancelOption = False

        ' Setting Text raises the TextChanged handlers, so the preview images and the pull list
        ' are refreshed before the form shows.
        cboFronts.Text = FileEnclosure.ConverteFrontToString(NewFront)
        cboPull.Text = FileEnclosure.ConvertePullToString(NewPull)
        If NewDepth = clsPatterns.Depth.DP_22 Then
            grpBacker.Enabled = True
            ' If the stored backer matches none of the three values, no option is checked.
            If _FileCase(_Drawer(CurrentDrawerIndex).BaseCaseIndex).FEBacker = clsFileEnclosure.Backers.None Then
                optNoneBacker.Checked = True
            ElseIf _FileCase(_Drawer(CurrentDrawerIndex).BaseCaseIndex).FEBacker = clsFileEnclosure.Backers.Veneer Then
                optVeneer.Checked = True
            ElseIf _FileCase(_Drawer(CurrentDrawerIndex).BaseCaseIndex).FEBacker = clsFileEnclosure.Backers.Laminate Then
                optLaminate.Checked = True
            End If
        Else
            grpBacker.Enabled = False
            optNoneBacker.Checked = False
        End If


    End Sub
    Private Sub bntCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntCancel.Click
        CancelOption = True
        Me.Close()
    End Sub

#End Region
#Region "Combobox Event"
    ' Combo Box Events
    Private Sub cboFronts_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFronts.TextChanged
        ' Text that matches no case leaves the previous image shown.
        Select Case cboFronts.Text
            Case "Wood"
                picdrawer.Image = My.Resources.Drawer_Wood
            Case "Painted"
                picdrawer.Image = My.Resources.Drawer_Painted
            Case "Meteors"
                picdrawer.Image = My.Resources.Drawer_Meteors
            Case "Constellation"
                picdrawer.Image = My.Resources.Drawer_Constallation
            Case "Galaxy"
                picdrawer.Image = My.Resources.Drawer_Galaxy
        End Select
        ' This runs on every text change, including typing, so FileEnclosure gets the pull combo
        ' for each new front text.
        FileEnclosure.AddItemToDrawerOptionComboBox(Trim(cboFronts.Text), cboPull)

    End Sub

    Private Sub cboPull_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPull.TextChanged
        ' Unmatched pull text keeps the previous image.
        Select Case cboPull.Text
            Case "Ellipse"
                picPull.Image = My.Resources.PullEllipse
            Case "Radius"
                picPull.Image = My.Resources.PullRadius
            Case "Taper"
                picPull.Image = My.Resources.PullTaper
            Case "Crescent"
                picPull.Image = My.Resources.PullCrescent
            Case "Linear"
                picPull.Image = My.Resources.PullLinear
            Case "Classic"
                picPull.Image = My.Resources.PullClassic
        End Select
    End Sub


#End Region
End Class
