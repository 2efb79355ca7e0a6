''' <summary>
''' Edits the options of the first panel in the shared cPanel array through a dialog that shows
''' either door swing and hardware choices or power and ported raceway cover choices, depending on
''' the panel's frame type. The Shown handler reads the panel's current values into the radio
''' buttons and combo boxes. The radio and combo change handlers then keep the combos and the cover
''' options enabled or disabled as the user changes choices. cmdOk_Click writes the choices back to
''' cPanel(0) through PowerOptions and PortedRacewayCoverOptions, sets the part number and top cap,
''' and closes; cmdCancel_Click closes without writing. The OK flag records which button closed the
''' form, and FormClosing turns it into Cancel.
''' </summary>
Public Class frmPanelOptions
    ''' <summary>
    ''' Set by the Shown handler from cPanel(0).pType; DoorBase decides both the layout of the form
    ''' and whether cmdOk_Click saves door settings or power settings. If pType matches none of the
    ''' listed frame types, all three keep their earlier values, which start as False, so the power
    ''' layout is used.
    ''' </summary>
    Dim DoorBase, GlazedBase, StanderBase As Boolean
    ''' <summary>
    ''' True only after cmdOk_Click has saved the choices; FormClosing turns it into Cancel, so
    ''' every other way of closing counts as cancelled.
    ''' </summary>
    Dim OK As Boolean = False
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' Clearing OK before closing makes FormClosing set Cancel to True; nothing has been
        ' written to cPanel(0) on this path.
        OK = False
        Me.Close()

    End Sub
    ''' <summary>
    ''' Maps the checked power radio button and the index of its combo box to a cU2Panel.PowerOption
    ''' on cPanel(0), then saves the cover choice. Returns False only when the checked radio's combo
    ''' has no selection (index -1); then nothing is written, the cover is not saved, and
    ''' cmdOk_Click shows a prompt and keeps the form open. Each circuit combo uses the same order:
    ''' index 0 plain, 1 NYC, 2 NYPA, 3 NRC, so opt6circuit with index 2 gives Circuit_6_NYPA.
    ''' </summary>
    Private Function PowerOptions() As Boolean

        With cPanel(0)
            If Me.optNon.Checked = True Then
                ' Index 0 of cboNonPower means with raceway and any other non-negative index means
                ' no raceway; index 1 is also the index whose change handler enables the cover
                ' options.
                If Me.cboNonPower.SelectedIndex < 0 Then
                    Return False
                ElseIf Me.cboNonPower.SelectedIndex = 0 Then

                    .pPowerOption = cU2Panel.PowerOption.Non_power_with_raceway

                Else
                    .pPowerOption = cU2Panel.PowerOption.Non_power_no_raceway

                End If
            ElseIf Me.opt3circuit.Checked = True Then
                ' An index above 3 matches no Case, so pPowerOption keeps its old value and the
                ' function still returns True.
                Select Case Me.cbo3circuit.SelectedIndex
                    Case -1
                        Return False
                    Case 0
                        .pPowerOption = cU2Panel.PowerOption.Circuit_3
                    Case 1
                        .pPowerOption = cU2Panel.PowerOption.Circuit_3_NYC
                    Case 2
                        .pPowerOption = cU2Panel.PowerOption.Circuit_3_NYPA
                    Case 3
                        .pPowerOption = cU2Panel.PowerOption.Circuit_3_NRC
                End Select
            ElseIf Me.opt6circuit.Checked = True Then
                Select Case Me.cbo6circuit.SelectedIndex
                    Case -1
                        Return False
                    Case 0
                        .pPowerOption = cU2Panel.PowerOption.Circuit_6
                    Case 1
                        .pPowerOption = cU2Panel.PowerOption.Circuit_6_NYC
                    Case 2
                        .pPowerOption = cU2Panel.PowerOption.Circuit_6_NYPA
                    Case 3
                        .pPowerOption = cU2Panel.PowerOption.Circuit_6_NRC
                End Select
            ElseIf Me.opt4circuit2.Checked = True Then
                Select Case Me.cbo4circuit2.SelectedIndex
                    Case -1
                        Return False
                    Case 0
                        .pPowerOption = cU2Panel.PowerOption.Circuit_4_22
                    Case 1
                        .pPowerOption = cU2Panel.PowerOption.Circuit_4_22_NYC
                    Case 2
                        .pPowerOption = cU2Panel.PowerOption.Circuit_4_22_NYPA
                    Case 3
                        .pPowerOption = cU2Panel.PowerOption.Circuit_4_22_NRC
                End Select
            ElseIf Me.opt4circuit4.Checked = True Then
                Select Case Me.cbo4circuit4.SelectedIndex
                    Case -1
                        Return False
                    Case 0
                        .pPowerOption = cU2Panel.PowerOption.Circuit_4_31
                    Case 1
                        .pPowerOption = cU2Panel.PowerOption.Circuit_4_31_NYC
                    Case 2
                        .pPowerOption = cU2Panel.PowerOption.Circuit_4_31_NYPA

                    Case 3
                        .pPowerOption = cU2Panel.PowerOption.Circuit_4_31_NRC
                End Select
            Else

                ' If neither optHardwire nor any other power radio is checked, pPowerOption is
                ' left unchanged.
                If Me.optHardwire.Checked Then
                    .pPowerOption = cU2Panel.PowerOption.Hardwire
                End If
            End If

        End With
        ' Runs only after a valid power choice. Because the cover radios are unchecked whenever
        ' the power choice has no cover options, this stores NoPower_NoRaceway for those choices.
        Call PortedRacewayCoverOptions()
        Return True
    End Function
    ''' <summary>
    ''' Stores the checked cover radio in cPanel(0).pPortedRaceWayCover, testing the radios in a
    ''' fixed order. If none is checked, as after DisablePRCOptions unchecks all nine, it stores
    ''' NoPower_NoRaceway.
    ''' </summary>
    Private Sub PortedRacewayCoverOptions()
        If Me.optOneInforPlateInside.Checked = True Then
            cPanel(0).pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.OneInfoInSide
        ElseIf Me.optOneInforPlateOutside.Checked = True Then
            cPanel(0).pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.OneInfoOutSide
        ElseIf Me.optOneInforPlateTwoSides.Checked = True Then
            cPanel(0).pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.OneInfoTwoSide
        ElseIf Me.optTwoInforPlateInside.Checked = True Then
            cPanel(0).pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.TwoInfoInSide
        ElseIf Me.optTwoInforPlateOutside.Checked = True Then
            cPanel(0).pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.TwoInfoOutSide
        ElseIf Me.optTwoInforPlateTwoside.Checked = True Then
            cPanel(0).pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.TwoInfoTwoSide
        ElseIf Me.optOneStandardWallOutletInside.Checked = True Then
            cPanel(0).pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.OneOutletInSide
        ElseIf Me.optOneStandardWallOutletOutside.Checked = True Then
            cPanel(0).pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.OneOutletOutSide
        ElseIf Me.optOneStandardWallOutletTwosides.Checked = True Then
            cPanel(0).pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.OneOutletTwoSide
        Else
            cPanel(0).pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.NoPower_NoRaceway
        End If
    End Sub

    ''' <summary>
    ''' Saves the dialog's choices to cPanel(0) and closes the form, or stays open when a power
    ''' option is incomplete. Door panels save only knob and swing; other panels save power and
    ''' cover options through PowerOptions. On both paths the part number, the ShowOptionWindow
    ''' setting and the top cap are written afterwards.
    ''' </summary>
    Public Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        If DoorBase = True Then
            ' Swing radio plus knob radio give four combinations, and a lever choice is read as
            ' optKnob not checked. If neither swing radio is checked, DoorKnob and DoorSwingRight
            ' are left unchanged.
            If Me.optRightSwing.Checked = True And Me.optKnob.Checked = True Then
                cPanel(0).DoorKnob = True
                cPanel(0).DoorSwingRight = True

            ElseIf Me.optRightSwing.Checked = True And Me.optKnob.Checked = False Then
                cPanel(0).DoorKnob = False
                cPanel(0).DoorSwingRight = True

            ElseIf Me.optLeftSwing.Checked = True And Me.optKnob.Checked = True Then

                cPanel(0).DoorKnob = True
                cPanel(0).DoorSwingRight = False

            ElseIf Me.optLeftSwing.Checked = True And Me.optKnob.Checked = False Then
                cPanel(0).DoorKnob = False
                cPanel(0).DoorSwingRight = False

            End If
        Else
            ' Exit Sub leaves OK False and the form open, so the user can complete the base
            ' raceway choice; nothing after this line runs.
            If Not PowerOptions() Then
                MsgBox("Please select base raceway option.", MsgBoxStyle.Information, STITLE)
                Exit Sub
            End If
        End If
        ' The part number is looked up for the first panel at width PW_36, after the door or power
        ' values above have been written.
        cPanel(0).PartNumber = FindPartNumber_Frame(0, cU2Panel.PanelWidths.PW_36)

        ' ShowOptionWindow is a shared setting that the Shown handler reads back into this check
        ' box the next time the form opens.
        If chkDisplayWindow.CheckState = System.Windows.Forms.CheckState.Checked Then
            ShowOptionWindow = True
        Else
            ShowOptionWindow = False
        End If
        ' The top cap is fixed to "S" here and in the Shown handler; no control on the form is
        ' read for it.
        cPanel(0).TopCap = "S"
        ' Set just before Close so FormClosing reports the dialog as accepted.
        OK = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Sets a fixed form size of 839 by 484; the Shown handler sets its own sizes for both layouts.
    ''' </summary>
    Private Sub NoDoorOptions()
        Me.Size = New System.Drawing.Size(839, 484)
    End Sub

    ''' <summary>
    ''' The cover radios' handlers only swap the preview in picPortedRacewayCover when their radio
    ''' becomes checked. The inside and outside variants share the one-side image, and the two-sides
    ''' variant uses the two-side image.
    ''' </summary>
    Private Sub optOneInforPlateInside_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optOneInforPlateInside.CheckedChanged
        If Me.optOneInforPlateInside.Checked = True Then
            Me.picPortedRacewayCover.Image = Me.picOneInforPlateOneside.Image
        End If
    End Sub
    Private Sub optOneInforPlateOutside_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optOneInforPlateOutside.CheckedChanged
        If Me.optOneInforPlateOutside.Checked = True Then
            Me.picPortedRacewayCover.Image = Me.picOneInforPlateOneside.Image
        End If
    End Sub
    Private Sub optOneInforPlateTwoSides_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optOneInforPlateTwoSides.CheckedChanged
        If Me.optOneInforPlateTwoSides.Checked = True Then
            Me.picPortedRacewayCover.Image = Me.PicOneInforPlateTwoSide.Image
        End If
    End Sub
    Private Sub optOneStandardWallOutletInside_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optOneStandardWallOutletInside.CheckedChanged
        If Me.optOneStandardWallOutletInside.Checked = True Then
            Me.picPortedRacewayCover.Image = Me.picOneWallOutletOneSide.Image
        End If
    End Sub
    Private Sub optOneStandardWallOutletOutside_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optOneStandardWallOutletOutside.CheckedChanged
        If Me.optOneStandardWallOutletOutside.Checked = True Then
            Me.picPortedRacewayCover.Image = Me.picOneWallOutletOneSide.Image
        End If
    End Sub
    Private Sub optOneStandardWallOutletTwosides_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optOneStandardWallOutletTwosides.CheckedChanged
        If Me.optOneStandardWallOutletTwosides.Checked = True Then
            Me.picPortedRacewayCover.Image = Me.picOneWallOutletTwoSide.Image
        End If
    End Sub
    ''' <summary>
    ''' Enables the cover frame and all nine cover radios and checks optOneInforPlateInside as the
    ''' default, which replaces any cover that was checked before. Callers run it when the selected
    ''' power option's combo is at the index that allows covers: 3, or 1 for cboNonPower.
    ''' </summary>
    Private Sub EnablePRCOptions()
        Me.fraNoBaseRaceway.Enabled = True
        Me.optOneInforPlateInside.Enabled = True
        Me.optOneInforPlateOutside.Enabled = True
        Me.optOneInforPlateTwoSides.Enabled = True

        Me.optTwoInforPlateInside.Enabled = True
        Me.optTwoInforPlateOutside.Enabled = True
        Me.optTwoInforPlateTwoside.Enabled = True

        Me.optOneInforPlateInside.Checked = True
        Me.optOneStandardWallOutletInside.Enabled = True
        Me.optOneStandardWallOutletOutside.Enabled = True
        Me.optOneStandardWallOutletTwosides.Enabled = True
        ' Only cbo6circuit at index 3 disables the three wall outlet radios; if one of them was
        ' checked, the inside info plate radio is checked in its place.
        If Me.cbo6circuit.SelectedIndex = 3 Then       ' and NRC
            If Me.optOneStandardWallOutletInside.Checked Or Me.optOneStandardWallOutletOutside.Checked Or Me.optOneStandardWallOutletTwosides.Checked Then
                Me.optOneInforPlateInside.Checked = True
            End If
            Me.optOneStandardWallOutletInside.Enabled = False
            Me.optOneStandardWallOutletOutside.Enabled = False
            Me.optOneStandardWallOutletTwosides.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Disables the cover frame and all nine cover radios and unchecks them, so
    ''' PortedRacewayCoverOptions falls through to NoPower_NoRaceway for any power choice that leads
    ''' here.
    ''' </summary>
    Private Sub DisablePRCOptions()
        Me.fraNoBaseRaceway.Enabled = False
        Me.optOneInforPlateInside.Enabled = False
        Me.optOneInforPlateOutside.Enabled = False
        Me.optOneInforPlateTwoSides.Enabled = False

        Me.optTwoInforPlateInside.Enabled = False
        Me.optTwoInforPlateOutside.Enabled = False
        Me.optTwoInforPlateTwoside.Enabled = False

        Me.optOneStandardWallOutletInside.Enabled = False
        Me.optOneStandardWallOutletOutside.Enabled = False
        Me.optOneStandardWallOutletTwosides.Enabled = False

        Me.optOneInforPlateInside.Checked = False
        Me.optOneInforPlateOutside.Checked = False
        Me.optOneInforPlateTwoSides.Checked = False

        Me.optTwoInforPlateInside.Checked = False
        Me.optTwoInforPlateOutside.Checked = False
        Me.optTwoInforPlateTwoside.Checked = False

        Me.optOneStandardWallOutletInside.Checked = False
        Me.optOneStandardWallOutletOutside.Checked = False
        Me.optOneStandardWallOutletTwosides.Checked = False

    End Sub

    Private Sub optTwoInforPlateInside_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optTwoInforPlateInside.CheckedChanged
        If Me.optTwoInforPlateInside.Checked = True Then
            Me.picPortedRacewayCover.Image = Me.picTwoInforPlateOneSide.Image
        End If
    End Sub
    Private Sub optTwoInforPlateOutside_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optTwoInforPlateOutside.CheckedChanged
        If Me.optTwoInforPlateOutside.Checked = True Then
            Me.picPortedRacewayCover.Image = Me.picTwoInforPlateOneSide.Image
        End If
    End Sub
    Private Sub optTwoInforPlateTwoside_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optTwoInforPlateTwoside.CheckedChanged
        If Me.optTwoInforPlateTwoside.Checked = True Then
            Me.picPortedRacewayCover.Image = Me.picTwoInforPlateTwoSide.Image
        End If
    End Sub

    ''' <summary>
    ''' Hardwire has no combo and no cover options, so choosing it disables and clears the covers
    ''' and copies the picRaceway_2 image into picRaceway_0. Unchecking it does nothing here.
    ''' </summary>
    Private Sub optHardwire_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optHardwire.CheckedChanged
        If Me.optHardwire.Checked = True Then
            DisablePRCOptions()
            Me.picRaceway_0.Image = Me.picRaceway_2.Image

        End If
    End Sub

    ''' <summary>
    ''' Every power radio handler follows one pattern. When checked, it enables its combo and
    ''' enables or disables the cover options from the combo's current index. When unchecked, it
    ''' clears the combo to -1 and disables it; clearing the index fires the combo's
    ''' SelectedIndexChanged, which puts the prompt text back and disables the cover options.
    ''' </summary>
    Private Sub optnon_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNon.CheckedChanged
        With Me.cboNonPower
            If Me.optNon.Checked = True Then
                .Enabled = True
                ' For cboNonPower, index 1 (no raceway) unlocks the covers, unlike the circuit
                ' combos, which use index 3.
                If .SelectedIndex = 1 Then
                    Call EnablePRCOptions()
                Else
                    Call DisablePRCOptions()
                End If

            Else
                .SelectedIndex = -1
                .Enabled = False
            End If
        End With

    End Sub

    ''' <summary>
    ''' Same pattern as optnon_CheckedChanged, with index 3 (NRC) unlocking the cover options.
    ''' </summary>
    Private Sub opt3circuit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opt3circuit.CheckedChanged
        With Me.cbo3circuit
            If Me.opt3circuit.Checked = True Then
                .Enabled = True
                If .SelectedIndex = 3 Then
                    Call EnablePRCOptions()
                Else
                    Call DisablePRCOptions()
                End If
            Else
                .SelectedIndex = -1
                .Enabled = False
            End If
        End With
    End Sub

    Private Sub opt4circuit2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opt4circuit2.CheckedChanged
        With Me.cbo4circuit2
            If Me.opt4circuit2.Checked = True Then
                .Enabled = True
                If .SelectedIndex = 3 Then
                    Call EnablePRCOptions()
                Else
                    Call DisablePRCOptions()
                End If
            Else
                .SelectedIndex = -1
                .Enabled = False
            End If
        End With
    End Sub

    Private Sub opt4circuit4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opt4circuit4.CheckedChanged
        With Me.cbo4circuit4
            If Me.opt4circuit4.Checked = True Then
                .Enabled = True
                If .SelectedIndex = 3 Then
                    Call EnablePRCOptions()
                Else
                    Call DisablePRCOptions()
                End If
            Else
                .SelectedIndex = -1
                .Enabled = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' With index 3, EnablePRCOptions also leaves the wall outlet radios disabled, since it reads
    ''' cbo6circuit.
    ''' </summary>
    Private Sub opt6circuit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opt6circuit.CheckedChanged
        With Me.cbo6circuit
            If Me.opt6circuit.Checked = True Then
                .Enabled = True
                If .SelectedIndex = 3 Then
                    Call EnablePRCOptions()
                Else
                    Call DisablePRCOptions()
                End If
            Else
                .SelectedIndex = -1
                .Enabled = False
            End If
        End With
    End Sub

    Private Sub cboNonPower_MouseMove(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles cboNonPower.MouseMove
        ' The MouseMove handlers set the tooltip to the combo's current text whenever its index is
        ' not 0, which includes -1 while the prompt text is shown. At index 0 the tooltip keeps
        ' whatever was set before, which the MouseLeave handler clears.
        If Me.cboNonPower.SelectedIndex <> 0 Then
            ToolTip.SetToolTip(CType(sender, Control), Me.cboNonPower.Text)
        End If
    End Sub
    Private Sub cbo3circuit_MouseMove(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles cbo3circuit.MouseMove
        If Me.cbo3circuit.SelectedIndex <> 0 Then
            ToolTip.SetToolTip(CType(sender, Control), Me.cbo3circuit.Text)
        End If
    End Sub
    Private Sub cbo6circuit_MouseMove(ByVal sender As Object, _
           ByVal e As System.Windows.Forms.MouseEventArgs) _
           Handles cbo6circuit.MouseMove
        If Me.cbo6circuit.SelectedIndex <> 0 Then
            ToolTip.SetToolTip(CType(sender, Control), Me.cbo6circuit.Text)
        End If
    End Sub
    Private Sub cbo4circuit4_MouseMove(ByVal sender As Object, _
          ByVal e As System.Windows.Forms.MouseEventArgs) _
          Handles cbo4circuit4.MouseMove
        If Me.cbo4circuit4.SelectedIndex <> 0 Then
            ToolTip.SetToolTip(CType(sender, Control), Me.cbo4circuit4.Text)
        End If
    End Sub
    Private Sub cbo4circuit2_MouseLeave(ByVal sender As Object, _
         ByVal e As System.EventArgs) _
         Handles cbo4circuit2.MouseLeave, cbo4circuit2.MouseLeave, cbo3circuit.MouseLeave, cboNonPower.MouseLeave, cbo6circuit.MouseLeave, cbo4circuit4.MouseLeave
        ' One handler serves all five combos: leaving any of them clears its tooltip, so old text
        ' does not reappear when the pointer returns to a combo at index 0.
        ToolTip.SetToolTip(CType(sender, Control), "")
    End Sub
    Private Sub cbo4circuit2_MouseMove(ByVal sender As Object, _
          ByVal e As System.Windows.Forms.MouseEventArgs) _
          Handles cbo4circuit2.MouseMove
        If Me.cbo4circuit2.SelectedIndex <> 0 Then
            ToolTip.SetToolTip(CType(sender, Control), Me.cbo4circuit2.Text)
        End If
    End Sub

    ''' <summary>
    ''' The combo handlers mirror the radio handlers for a change of selection. Index 3 (1 for
    ''' cboNonPower) enables the cover options and any other index disables them. At -1, as set when
    ''' the radio is unchecked, the prompt text is also written into the combo.
    ''' </summary>
    Private Sub cbo4circuit4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo4circuit4.SelectedIndexChanged
        With Me.cbo4circuit4
            If .SelectedIndex = 3 Then
                Call EnablePRCOptions()
            Else
                If .SelectedIndex = -1 Then
                    .Text = "Select base raceway opotion"
                End If

                Call DisablePRCOptions()
            End If
        End With
    End Sub

    Private Sub cbo4circuit2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo4circuit2.SelectedIndexChanged
        With Me.cbo4circuit2
            If .SelectedIndex = 3 Then
                Call EnablePRCOptions()
            Else
                If .SelectedIndex = -1 Then
                    .Text = "Select base raceway opotion"
                End If
                Call DisablePRCOptions()
            End If
        End With
    End Sub

    Private Sub cbo3circuit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo3circuit.SelectedIndexChanged
        With Me.cbo3circuit
            If .SelectedIndex = 3 Then
                Call EnablePRCOptions()
            Else
                If .SelectedIndex = -1 Then
                    .Text = "Select base raceway opotion"
                End If

                Call DisablePRCOptions()
            End If
        End With
    End Sub

    ''' <summary>
    ''' For cbo6circuit, index 3 also makes EnablePRCOptions disable the wall outlet covers.
    ''' </summary>
    Private Sub cbo6circuit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo6circuit.SelectedIndexChanged
        With Me.cbo6circuit
            If .SelectedIndex = 3 Then
                Call EnablePRCOptions()
            Else
                If .SelectedIndex = -1 Then
                    .Text = "Select base raceway opotion"
                End If
                Call DisablePRCOptions()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Index 1 is the value that unlocks covers here, the same index that PowerOptions maps to
    ''' Non_power_no_raceway.
    ''' </summary>
    Private Sub cboNonPower_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNonPower.SelectedIndexChanged
        With Me.cboNonPower
            If .SelectedIndex = 1 Then
                EnablePRCOptions()
            Else
                If .SelectedIndex = -1 Then
                    .Text = "Select base raceway opotion"
                End If
                Call DisablePRCOptions()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Loads cPanel(0) into the form each time it is shown: it picks the layout from the frame
    ''' type, then restores the saved choices by checking radios and setting combo indexes. Those
    ''' assignments fire the change handlers above, which enable combos and reset the cover radios,
    ''' so the order of steps here matters.
    ''' </summary>
    Private Sub frmPanelOptions_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If cPanel(0).pType = cU2Panel.FrameTypes.Door Then
            DoorBase = True
            GlazedBase = False
            StanderBase = False
        ElseIf cPanel(0).pType = cU2Panel.FrameTypes.Glazed Then
            GlazedBase = True
            DoorBase = False
            StanderBase = False
        ElseIf cPanel(0).pType = cU2Panel.FrameTypes.Core Or cPanel(0).pType = cU2Panel.FrameTypes.FullHeight Or _
                cPanel(0).pType = cU2Panel.FrameTypes.Monolithic Or cPanel(0).pType = cU2Panel.FrameTypes.Segmented Then
            StanderBase = True
            GlazedBase = False
            DoorBase = False
        End If
        ' The door layout hides the power frames and shrinks the form to 486 by 258 with the OK
        ' panel at 145, 188. The power layout below uses 658 by 355 with the panel at 324, 280.
        If DoorBase = True Then
            Me.fraDoorSwing.Visible = True
            Me.fraDoorHardware.Visible = True
            Me.fraNoBaseRaceway.Visible = False
            Me.frapower.Visible = False
            Me.pnlOk.Location = New System.Drawing.Point(145, 188)
            Me.Size = New System.Drawing.Size(486, 258)


            ' DoorKnob False is shown as optLever, the counterpart of the knob test in
            ' cmdOk_Click.
            If cPanel(0).DoorKnob = True And cPanel(0).DoorSwingRight = True Then
                Me.optRightSwing.Checked = True
                Me.optKnob.Checked = True
            ElseIf cPanel(0).DoorKnob = False And cPanel(0).DoorSwingRight = True Then
                Me.optRightSwing.Checked = True
                Me.optLever.Checked = True
            ElseIf cPanel(0).DoorKnob = True And cPanel(0).DoorSwingRight = False Then
                Me.optLeftSwing.Checked = True
                Me.optKnob.Checked = True
            ElseIf cPanel(0).DoorKnob = False And cPanel(0).DoorSwingRight = False Then
                Me.optLeftSwing.Checked = True
                Me.optLever.Checked = True
            End If

        Else

            Me.fraDoorSwing.Visible = False
            Me.fraDoorHardware.Visible = False
            Me.fraNoBaseRaceway.Visible = True
            Me.frapower.Visible = True
            Me.Size = New System.Drawing.Size(658, 355)
            Me.pnlOk.Location = New System.Drawing.Point(324, 280)
            With cPanel(0)
                ' Checking a power radio and setting its combo index each trigger handlers that
                ' call EnablePRCOptions or DisablePRCOptions. Whichever runs last sees the final
                ' index, so the cover options end up matching the restored power option; for
                ' example, Circuit_3_NRC ends at cbo3circuit index 3 with covers enabled.
                Select Case .pPowerOption
                    Case cU2Panel.PowerOption.Non_power_with_raceway
                        Me.optNon.Checked = True

                        Me.cboNonPower.SelectedIndex = 0
                    Case cU2Panel.PowerOption.Non_power_no_raceway
                        Me.optNon.Checked = True
                        Me.cboNonPower.Text = Me.cboNonPower.Items(1).ToString
                        Me.cboNonPower.SelectedIndex = 1
                    Case cU2Panel.PowerOption.Circuit_3
                        Me.opt3circuit.Checked = True
                        Me.cbo3circuit.SelectedIndex = 0
                    Case cU2Panel.PowerOption.Circuit_3_NRC
                        Me.opt3circuit.Checked = True
                        Me.cbo3circuit.Text = Me.cbo3circuit.Items(3).ToString
                        Me.cbo3circuit.SelectedIndex = 3
                    Case cU2Panel.PowerOption.Circuit_3_NYC
                        Me.opt3circuit.Checked = True
                        Me.cbo3circuit.SelectedIndex = 1
                    Case cU2Panel.PowerOption.Circuit_3_NYPA
                        Me.opt3circuit.Checked = True
                        Me.cbo3circuit.SelectedIndex = 2
                    Case cU2Panel.PowerOption.Circuit_6
                        Me.opt6circuit.Checked = True
                        Me.cbo6circuit.SelectedIndex = 0
                    Case cU2Panel.PowerOption.Circuit_6_NRC
                        Me.opt6circuit.Checked = True
                        Me.cbo6circuit.SelectedIndex = 3
                    Case cU2Panel.PowerOption.Circuit_6_NYC
                        Me.opt6circuit.Checked = True
                        Me.cbo6circuit.SelectedIndex = 1
                    Case cU2Panel.PowerOption.Circuit_6_NYPA
                        Me.opt6circuit.Checked = True
                        Me.cbo6circuit.SelectedIndex = 2
                    Case cU2Panel.PowerOption.Circuit_4_22
                        Me.opt4circuit2.Checked = True
                        Me.cbo4circuit2.SelectedIndex = 0
                    Case cU2Panel.PowerOption.Circuit_4_22_NYC
                        Me.cbo4circuit2.SelectedIndex = 1
                        Me.opt4circuit2.Checked = True
                    Case cU2Panel.PowerOption.Circuit_4_22_NYPA
                        Me.cbo4circuit2.SelectedIndex = 2
                        Me.opt4circuit2.Checked = True
                    Case cU2Panel.PowerOption.Circuit_4_22_NRC
                        Me.cbo4circuit2.SelectedIndex = 3
                        Me.opt4circuit2.Checked = True
                    Case cU2Panel.PowerOption.Circuit_4_31
                        Me.opt4circuit4.Checked = True
                        Me.cbo4circuit4.SelectedIndex = 0
                    Case cU2Panel.PowerOption.Circuit_4_31_NYC

                        Me.cbo4circuit4.SelectedIndex = 1
                        Me.opt4circuit4.Checked = True
                    Case cU2Panel.PowerOption.Circuit_4_31_NYPA
                        Me.cbo4circuit4.SelectedIndex = 2
                        Me.opt4circuit4.Checked = True
                    Case cU2Panel.PowerOption.Circuit_4_31_NRC
                        Me.cbo4circuit4.SelectedIndex = 3
                        Me.opt4circuit4.Checked = True
                    Case cU2Panel.PowerOption.Hardwire
                        Me.optHardwire.Checked = True
                    ' Any other value is shown as non-power with raceway at cboNonPower index 0.
                    Case Else
                        Me.optNon.Checked = True
                        Me.cboNonPower.SelectedIndex = 0
                End Select
                ' The cover is restored after the power option because the handlers fired above
                ' either checked the inside info plate radio by default or unchecked all covers,
                ' and would overwrite a cover restored earlier. A value with no Case here, such as
                ' NoPower_NoRaceway, leaves the radios as those handlers set them.
                Select Case .pPortedRaceWayCover

                    Case cU2Panel.PortedRaceWayCover.OneInfoInSide
                        Me.optOneInforPlateInside.Checked = True
                    Case cU2Panel.PortedRaceWayCover.OneInfoOutSide
                        Me.optOneInforPlateOutside.Checked = True
                    Case cU2Panel.PortedRaceWayCover.OneInfoTwoSide
                        Me.optOneInforPlateTwoSides.Checked = True
                    Case cU2Panel.PortedRaceWayCover.TwoInfoInSide
                        Me.optTwoInforPlateInside.Checked = True
                    Case cU2Panel.PortedRaceWayCover.TwoInfoOutSide
                        Me.optTwoInforPlateOutside.Checked = True
                    Case cU2Panel.PortedRaceWayCover.TwoInfoTwoSide
                        Me.optTwoInforPlateTwoside.Checked = True
                    Case cU2Panel.PortedRaceWayCover.OneOutletInSide
                        Me.optOneStandardWallOutletInside.Checked = True
                    Case cU2Panel.PortedRaceWayCover.OneOutletOutSide
                        Me.optOneStandardWallOutletOutside.Checked = True
                    Case cU2Panel.PortedRaceWayCover.OneOutletTwoSide
                        Me.optOneStandardWallOutletTwosides.Checked = True

                End Select
            End With

        End If
        ' The top cap and optSteel are set the same way for every panel type each time the form is
        ' shown.
        cPanel(0).TopCap = "S"
        Me.optSteel.Checked = True

        ' Mirrors ShowOptionWindow into the check box; cmdOk_Click writes the box back.
        If ShowOptionWindow = False Then
            Me.chkDisplayWindow.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            Me.chkDisplayWindow.CheckState = System.Windows.Forms.CheckState.Checked
        End If

    End Sub

    Private Sub frmPanelOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Sets Cancel to the opposite of OK, so Cancel is False only after cmdOk_Click accepted the
    ''' dialog. e.Cancel is not set, so the form closes in both cases.
    ''' </summary>
    Private Sub frmPanelOptions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If OK Then
            Cancel = False
        Else
            Cancel = True
        End If
    End Sub
End Class
