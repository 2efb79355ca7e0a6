''' <summary>
''' Lets the user choose how one vertical of the current case is powered and where that power is
''' accessed, then writes the choices back to the case. DoVerticalLeft picks whether the
''' left-vertical fields or the main vertical fields are read and written, and CurrentCaseIndex
''' picks the entry in _FileCase. Load checks the radio buttons from the stored values and calls
''' SetPowerLocations. SetPowerLocations enables only the locations that fit the pattern type, the
''' vertical type and whether power is on, then checks the stored location. Clicking a power option
''' reruns it with a default location, and OK copies the checked buttons into the case, spreads a
''' powered choice to the other visible cases and sets Changed.
''' </summary>
Public Class frmPowerLocation

  Private Sub frmPowerLocation_Activated(sender As Object, e As EventArgs) Handles Me.Activated
  End Sub

  Private Sub frmPowerLocation_Load(sender As Object, e As EventArgs) Handles Me.Load
    ' A stored power value outside the four listed options changes no power button.
    If DoVerticalLeft Then
      Select Case _FileCase(CurrentCaseIndex).LeftVerticalPower
        Case clsPatterns.PowerOptions.Circuit_3
          opt3Circuit.Checked = True
        Case clsPatterns.PowerOptions.Circuit_4
          opt4Circuit.Checked = True
        Case clsPatterns.PowerOptions.Hardwire
          optChicagoPower.Checked = True
        Case clsPatterns.PowerOptions.NonePowered
          optNonePower.Checked = True
      End Select
    Else
      Select Case _FileCase(CurrentCaseIndex).VerticalPower
        Case clsPatterns.PowerOptions.Circuit_3
          opt3Circuit.Checked = True
        Case clsPatterns.PowerOptions.Circuit_4
          opt4Circuit.Checked = True
        Case clsPatterns.PowerOptions.Hardwire
          optChicagoPower.Checked = True
        Case clsPatterns.PowerOptions.NonePowered
          optNonePower.Checked = True
      End Select
    End If

    ' Both pattern-type branches pass the same side's power and location; SetPowerLocations does
    ' its own branching on PatternType.
    If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
      If DoVerticalLeft Then
        SetPowerLocations(_FileCase(CurrentCaseIndex).LeftVerticalPower, _FileCase(CurrentCaseIndex).LeftVerticalPowerLocation)
      Else
        SetPowerLocations(_FileCase(CurrentCaseIndex).VerticalPower, _FileCase(CurrentCaseIndex).VerticalPowerLocation)
      End If
    Else
      If DoVerticalLeft Then
        SetPowerLocations(_FileCase(CurrentCaseIndex).LeftVerticalPower, _FileCase(CurrentCaseIndex).LeftVerticalPowerLocation)
      Else
        SetPowerLocations(_FileCase(CurrentCaseIndex).VerticalPower, _FileCase(CurrentCaseIndex).VerticalPowerLocation)
      End If
    End If
    ' The form is moved to MPosition only after the buttons are set up.
    Me.Location = New System.Drawing.Point(MPosition.X, MPosition.Y)
  End Sub

  ''' <summary>
  ''' Checks the one location button that matches PVL. Setting Checked does not depend on Enabled,
  ''' so a location whose button is disabled can still show as checked. An unlisted value changes no
  ''' button.
  ''' </summary>
  Private Sub CheckPowerLocation(PVL As clsPatterns.PowerVerticalLocations)
    Select Case PVL
      Case clsPatterns.PowerVerticalLocations.NoneAccess
        optNoneAccess.Checked = True
      Case clsPatterns.PowerVerticalLocations.AccessDoor
        optBaseAccess.Checked = True
      Case clsPatterns.PowerVerticalLocations.BaseReceptacle_Both
        optBaseReceptacleBoth.Checked = True
      Case clsPatterns.PowerVerticalLocations.BaseReceptacle_In
        optBaseReceptacleInside.Checked = True
      Case clsPatterns.PowerVerticalLocations.BaseReceptacle_Out
        optBaseReceptacleOut.Checked = True
      Case clsPatterns.PowerVerticalLocations.DeskReceptacle_Both
        optDeskReceptacleBoth.Checked = True
      Case clsPatterns.PowerVerticalLocations.DeskReceptacle_In
        optDeskReceptacleInside.Checked = True
      Case clsPatterns.PowerVerticalLocations.DeskReceptacle_Out
        optDeskreceptacleOut.Checked = True
    End Select
  End Sub

  ''' <summary>
  ''' Enables the location buttons that fit the layout, then checks pvl. Only whether vtp equals
  ''' NonePowered matters here, so Circuit_3, Circuit_4 and Hardwire all produce the same enabled
  ''' set.
  ''' </summary>
  Private Sub SetPowerLocations(vtp As clsPatterns.PowerOptions, pvl As clsPatterns.PowerVerticalLocations)
    ' Every location starts disabled, so each branch below only turns on what it allows. A pattern
    ' type other than FileEnclosure or Workwall ends with every location disabled.
    optNoneAccess.Enabled = False
    optBaseAccess.Enabled = False
    optBaseReceptacleBoth.Enabled = False
    optBaseReceptacleInside.Enabled = False
    optBaseReceptacleOut.Enabled = False
    optDeskReceptacleBoth.Enabled = False
    optDeskReceptacleInside.Enabled = False
    optDeskreceptacleOut.Enabled = False
    optNoneAccess.Enabled = False

    ' File enclosures offer NoneAccess when unpowered and the access door otherwise. Only a main
    ' vertical whose type is neither VT_Right nor VT_Center also offers the outside base
    ' receptacle.
    If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
      If DoVerticalLeft Then
        If vtp = clsPatterns.PowerOptions.NonePowered Then
          optNoneAccess.Enabled = True
        Else
          optNoneAccess.Enabled = False
          optBaseAccess.Enabled = True
        End If
      Else
        If _FileCase(CurrentCaseIndex).VerticalType = clsPatterns.VerticalTypes.VT_Right Then
          If vtp = clsPatterns.PowerOptions.NonePowered Then
            optNoneAccess.Enabled = True
          Else
            optNoneAccess.Enabled = False
            optBaseAccess.Enabled = True
          End If
        ElseIf _FileCase(CurrentCaseIndex).VerticalType = clsPatterns.VerticalTypes.VT_Center Then
          If vtp = clsPatterns.PowerOptions.NonePowered Then
            optNoneAccess.Enabled = True
          Else
            optNoneAccess.Enabled = False
            optBaseAccess.Enabled = True
          End If
        Else
          If vtp = clsPatterns.PowerOptions.NonePowered Then
            optNoneAccess.Enabled = True
          Else
            optNoneAccess.Enabled = False
            optBaseAccess.Enabled = True
            optBaseReceptacleOut.Enabled = True
          End If
        End If
      End If
    ElseIf PatternType = clsPatterns.PatternTypes.Workwall Then
      ' A Shell horizontal enables no location, whatever the power.
      If _FileCase(CurrentCaseIndex).HorizontalType = clsPatterns.HorizontalTypes.Shell Then
      ElseIf DoVerticalLeft Then
        ' A powered left vertical on a workwall offers inside and back-to-back receptacles, at
        ' both base and desk height.
        If vtp = clsPatterns.PowerOptions.NonePowered Then
          optNoneAccess.Enabled = True
        Else
          optNoneAccess.Enabled = False
          optBaseReceptacleInside.Enabled = True
          optDeskReceptacleInside.Enabled = True
          optBaseReceptacleBoth.Enabled = True
          optDeskReceptacleBoth.Enabled = True
        End If
      Else
        ' For the main vertical, VT_Right allows inside and both, VT_Center allows only both, and
        ' VT_CenterLeft or VT_CenterRight allows every receptacle. Any other vertical type leaves
        ' all locations disabled. For example, a powered VT_Center enables just
        ' optBaseReceptacleBoth and optDeskReceptacleBoth.
        If _FileCase(CurrentCaseIndex).VerticalType = clsPatterns.VerticalTypes.VT_Right Then
          If vtp = clsPatterns.PowerOptions.NonePowered Then
            optNoneAccess.Enabled = True
          Else
            optBaseReceptacleInside.Enabled = True
            optDeskReceptacleInside.Enabled = True
            optBaseReceptacleBoth.Enabled = True
            optDeskReceptacleBoth.Enabled = True
            optNoneAccess.Enabled = False
          End If
        ElseIf _FileCase(CurrentCaseIndex).VerticalType = clsPatterns.VerticalTypes.VT_Center Then
          If vtp = clsPatterns.PowerOptions.NonePowered Then
            optNoneAccess.Enabled = True
          Else
            optBaseReceptacleBoth.Enabled = True
            optDeskReceptacleBoth.Enabled = True
            optNoneAccess.Enabled = False
          End If
        ElseIf _FileCase(CurrentCaseIndex).VerticalType = clsPatterns.VerticalTypes.VT_CenterLeft Or _FileCase(CurrentCaseIndex).VerticalType = clsPatterns.VerticalTypes.VT_CenterRight Then
          If vtp = clsPatterns.PowerOptions.NonePowered Then
            optNoneAccess.Enabled = True
          Else
            optNoneAccess.Enabled = False
            optBaseReceptacleBoth.Enabled = True
            optBaseReceptacleInside.Enabled = True
            optBaseReceptacleOut.Enabled = True
            optDeskReceptacleBoth.Enabled = True
            optDeskReceptacleInside.Enabled = True
            optDeskreceptacleOut.Enabled = True
          End If
        End If
      End If
    End If

    ' Checking happens after enabling, so the given location is shown even when its button has
    ' just been disabled.
    CheckPowerLocation(pvl)
  End Sub

  ''' <summary>
  ''' Selecting no power forces NoneAccess. That location is written into the case at once, before
  ''' OK, so Cancel still leaves NoneAccess stored; the power value itself waits for OK.
  ''' </summary>
  Private Sub optNonePower_Click(sender As Object, e As EventArgs) Handles optNonePower.Click
    optNoneAccess.Checked = True
    If DoVerticalLeft Then
      _FileCase(CurrentCaseIndex).LeftVerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
    Else
      _FileCase(CurrentCaseIndex).VerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
    End If
    ' With NonePowered, no branch enables anything but NoneAccess, so no receptacle or access door
    ' can be picked until a powered option is chosen.
    SetPowerLocations(clsPatterns.PowerOptions.NonePowered, clsPatterns.PowerVerticalLocations.NoneAccess)
  End Sub

  ''' <summary>
  ''' Any powered option picks a default location to match the layout. File enclosures get the
  ''' access door; otherwise the vertical type picks an inside, back-to-back or outside base
  ''' receptacle. For a vertical type not listed, the locations are not reset.
  ''' </summary>
  Private Sub optChicagoPower_Click(sender As Object, e As EventArgs) Handles optChicagoPower.Click, opt3Circuit.Click, opt4Circuit.Click
    If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
      ' Hardwire is passed for all three powered buttons. Since SetPowerLocations only tests for
      ' NonePowered, each gives the same enabled set. The default location is only checked here
      ' and is stored when OK is pressed.
      SetPowerLocations(clsPatterns.PowerOptions.Hardwire, clsPatterns.PowerVerticalLocations.AccessDoor)
    Else
      If DoVerticalLeft Then
        SetPowerLocations(clsPatterns.PowerOptions.Hardwire, clsPatterns.PowerVerticalLocations.BaseReceptacle_In)
      Else
        Select Case _FileCase(CurrentCaseIndex).VerticalType
          Case clsPatterns.VerticalTypes.VT_Center
            SetPowerLocations(clsPatterns.PowerOptions.Hardwire, clsPatterns.PowerVerticalLocations.BaseReceptacle_Both)
          Case clsPatterns.VerticalTypes.VT_CenterLeft, clsPatterns.VerticalTypes.VT_CenterRight
            SetPowerLocations(clsPatterns.PowerOptions.Hardwire, clsPatterns.PowerVerticalLocations.BaseReceptacle_Out)
          Case clsPatterns.VerticalTypes.VT_Right
            SetPowerLocations(clsPatterns.PowerOptions.Hardwire, clsPatterns.PowerVerticalLocations.BaseReceptacle_In)
        End Select
      End If
    End If
  End Sub

  Private Sub bntOK_Click(sender As Object, e As EventArgs) Handles bntOK.Click
    ' CurrCase refers to the same entry as _FileCase(CurrentCaseIndex), so the loops below also
    ' visit it and may update its other power fields.
    Dim CurrCase As ctlFileCase = _FileCase(CurrentCaseIndex)
    Dim Index As Short

    If DoVerticalLeft Then
      ' If no power button is checked, the stored power is left unchanged; the location chain
      ' below behaves the same way.
      If optChicagoPower.Checked Then
        CurrCase.LeftVerticalPower = clsPatterns.PowerOptions.Hardwire
      ElseIf opt4Circuit.Checked Then
        CurrCase.LeftVerticalPower = clsPatterns.PowerOptions.Circuit_4
      ElseIf opt3Circuit.Checked Then
        CurrCase.LeftVerticalPower = clsPatterns.PowerOptions.Circuit_3
      ElseIf optNonePower.Checked Then
        CurrCase.LeftVerticalPower = clsPatterns.PowerOptions.NonePowered
      End If

      ' The first checked button in this order decides the stored location.
      If optDeskReceptacleBoth.Checked Then
        CurrCase.LeftVerticalPowerLocation = clsPatterns.PowerVerticalLocations.DeskReceptacle_Both
      ElseIf optBaseReceptacleBoth.Checked Then
        CurrCase.LeftVerticalPowerLocation = clsPatterns.PowerVerticalLocations.BaseReceptacle_Both
      ElseIf optDeskReceptacleInside.Checked Then
        CurrCase.LeftVerticalPowerLocation = clsPatterns.PowerVerticalLocations.DeskReceptacle_In
      ElseIf optBaseReceptacleInside.Checked Then
        CurrCase.LeftVerticalPowerLocation = clsPatterns.PowerVerticalLocations.BaseReceptacle_In
      ElseIf optDeskreceptacleOut.Checked Then
        CurrCase.LeftVerticalPowerLocation = clsPatterns.PowerVerticalLocations.DeskReceptacle_Out
      ElseIf optBaseReceptacleOut.Checked Then
        CurrCase.LeftVerticalPowerLocation = clsPatterns.PowerVerticalLocations.BaseReceptacle_Out
      ElseIf optBaseAccess.Checked Then
        CurrCase.LeftVerticalPowerLocation = clsPatterns.PowerVerticalLocations.AccessDoor
      ElseIf optNoneAccess.Checked Then
        CurrCase.LeftVerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
      End If

      ' Walks the first ten cases, so _FileCase must hold at least ten entries; hidden cases are
      ' skipped.
      For Index = 0 To 9
        If _FileCase(Index).Visible = True Then
          ' Only a powered choice spreads, and only to sides that are already powered. For
          ' example, if this is set to Circuit_4, a case with Hardwire vertical power becomes
          ' Circuit_4, but one with NonePowered stays unpowered. Choosing None changes no other
          ' case. Other cases' LeftVerticalPower follows as well.
          If CurrCase.LeftVerticalPower <> clsPatterns.PowerOptions.NonePowered Then
            'check for change in vertical power
            If _FileCase(Index).VerticalPower <> CurrCase.LeftVerticalPower And _FileCase(Index).VerticalPower <> clsPatterns.PowerOptions.NonePowered Then
              _FileCase(Index).VerticalPower = CurrCase.LeftVerticalPower
            End If
            If _FileCase(Index).LeftVerticalPower <> CurrCase.LeftVerticalPower And _FileCase(Index).LeftVerticalPower <> clsPatterns.PowerOptions.NonePowered Then
              _FileCase(Index).LeftVerticalPower = CurrCase.LeftVerticalPower
            End If
            If _FileCase(Index).HorizontalPower <> CurrCase.LeftVerticalPower And _FileCase(Index).HorizontalPower <> clsPatterns.PowerOptions.NonePowered Then
              _FileCase(Index).HorizontalPower = CurrCase.LeftVerticalPower
            End If
          End If
        End If
      Next
    Else
      If optChicagoPower.Checked Then
        CurrCase.VerticalPower = clsPatterns.PowerOptions.Hardwire
      ElseIf opt4Circuit.Checked Then
        CurrCase.VerticalPower = clsPatterns.PowerOptions.Circuit_4
      ElseIf opt3Circuit.Checked Then
        CurrCase.VerticalPower = clsPatterns.PowerOptions.Circuit_3
      ElseIf optNonePower.Checked Then
        CurrCase.VerticalPower = clsPatterns.PowerOptions.NonePowered
      End If

      If optDeskReceptacleBoth.Checked Then
        CurrCase.VerticalPowerLocation = clsPatterns.PowerVerticalLocations.DeskReceptacle_Both
      ElseIf optBaseReceptacleBoth.Checked Then
        CurrCase.VerticalPowerLocation = clsPatterns.PowerVerticalLocations.BaseReceptacle_Both
      ElseIf optDeskReceptacleInside.Checked Then
        CurrCase.VerticalPowerLocation = clsPatterns.PowerVerticalLocations.DeskReceptacle_In
      ElseIf optBaseReceptacleInside.Checked Then
        CurrCase.VerticalPowerLocation = clsPatterns.PowerVerticalLocations.BaseReceptacle_In
      ElseIf optDeskreceptacleOut.Checked Then
        CurrCase.VerticalPowerLocation = clsPatterns.PowerVerticalLocations.DeskReceptacle_Out
      ElseIf optBaseReceptacleOut.Checked Then
        CurrCase.VerticalPowerLocation = clsPatterns.PowerVerticalLocations.BaseReceptacle_Out
      ElseIf optBaseAccess.Checked Then
        CurrCase.VerticalPowerLocation = clsPatterns.PowerVerticalLocations.AccessDoor
      ElseIf optNoneAccess.Checked Then
        CurrCase.VerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
      End If

      ' This uses the same spreading as the left side, keyed on VerticalPower, and locations are
      ' never spread. For example, if Circuit_3 is chosen, a visible case with VerticalPower
      ' Hardwire, LeftVerticalPower NonePowered and HorizontalPower Circuit_4 ends with Circuit_3,
      ' NonePowered and Circuit_3.
      For Index = 0 To 9
        If _FileCase(Index).Visible = True Then
          If CurrCase.VerticalPower <> clsPatterns.PowerOptions.NonePowered Then
            'check for change in vertical power
            If _FileCase(Index).VerticalPower <> CurrCase.VerticalPower And _FileCase(Index).VerticalPower <> clsPatterns.PowerOptions.NonePowered Then
              _FileCase(Index).VerticalPower = CurrCase.VerticalPower
            End If

            If _FileCase(Index).LeftVerticalPower <> CurrCase.VerticalPower And _FileCase(Index).LeftVerticalPower <> clsPatterns.PowerOptions.NonePowered Then
              _FileCase(Index).LeftVerticalPower = CurrCase.VerticalPower
            End If

            If _FileCase(Index).HorizontalPower <> CurrCase.VerticalPower And _FileCase(Index).HorizontalPower <> clsPatterns.PowerOptions.NonePowered Then
              _FileCase(Index).HorizontalPower = CurrCase.VerticalPower
            End If
          End If
        End If
      Next
    End If
    CurrCase = Nothing

    ' Changed is set on every OK, even if no value actually differs.
    If Not Changed Then Changed = True
    Me.Close()
  End Sub

  Private Sub bntCancel_Click(sender As Object, e As EventArgs) Handles bntCancel.Click
    ' Closes without reading the buttons, so the stored power and location stay as they were,
    ' apart from anything optNonePower_Click already wrote.
    Me.Close()
  End Sub
End Class
