' Validates the ten positions of the builder's layout against the rules for each element's
' horizontal type and the current pattern, and marks failures through each case's CaseError flag.
' Both routines walk _FileCase from 0 to 9 and skip positions not placed. Each element is judged
' partly by its own width and height and partly by the type or contents of its immediate left and
' right neighbours. CheckConfigurationError also writes a readable ErrorMsg per case and, for
' shells and horizontals in a workwall, consults CheckShelfPlaceError. CheckConfigurationError1
' applies a similar rule set without messages and then drives the form: it enables or disables the
' per-position vertical labels and the shared lblBaseAccess label, clears power and accent options
' on failed cases, and rebuilds the power label texts.
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Produces messages: each placed position gets CaseError and, on failure, an ErrorMsg chosen
    ''' by its HorizontalType and PatternType. A pass writes only CaseError and leaves ErrorMsg
    ''' holding whatever it had, so CaseError is the value to test. Types matched by no branch below
    ''' keep both fields from their earlier values. So do Portals outside a workwall and reference
    ''' types under a pattern that is neither FileEnclosure nor Workwall.
    ''' </summary>
    Private Sub CheckConfigurationError()
        Dim ControlArrayIndex As Integer
        ' Ten fixed positions are scanned left to right whatever CaseCount is, and neighbours are
        ' always read as index - 1 and index + 1.
        For ControlArrayIndex = 0 To 9
            With _FileCase(ControlArrayIndex)
                ' Unplaced positions skip every rule but still fall through to NextPosition, so
                ' DisplayError also runs for them when ViewError is set.
                If Not .Placed Then GoTo NextPosition
                ' NoneSubType and Unknow are rejected before any size or neighbour check is made.
                If (.HorizontalType = clsPatterns.HorizontalTypes.NoneSubType) Or (.HorizontalType = clsPatterns.HorizontalTypes.Unknow) Then
                    .CaseError = True
                    .ErrorMsg = "Invalid type."
                ElseIf .HorizontalType = clsPatterns.HorizontalTypes.ReferenceTop Then
                    ' Position 0 has no left neighbour, so a reference top there fails at once,
                    ' with the wording picked by pattern.
                    If ControlArrayIndex = 0 Then
                        .CaseError = True
                        If PatternType = clsPatterns.PatternTypes.Workwall Then
                            .ErrorMsg = "Reference Top must be used between two 44.5 inches high workwall"
                        Else
                            .ErrorMsg = "Reference Top must be used with 30 1/2′′(775mm) and 42 1/2′′(1080mm) high file enclosure elements."
                        End If
                    Else
                        ' Past the index-0 branch, index - 1 is never negative, so Math.Abs leaves
                        ' it unchanged. Both neighbours must be Horizontal. And evaluates both
                        ' sides, so the right neighbour is read even when the left one already
                        ' fails.
                        If (_FileCase(Math.Abs(ControlArrayIndex - 1)).HorizontalType = clsPatterns.HorizontalTypes.Horizontal) And (_FileCase(ControlArrayIndex + 1).HorizontalType = clsPatterns.HorizontalTypes.Horizontal) Then
                            ' The size table depends on pattern: a file enclosure accepts heights
                            ' 30 and 42, a workwall only 44, and both accept widths 48, 60 and 72.
                            ' A pattern that is neither leaves CaseError untouched.
                            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                                Select Case .CaseWidth
                                    Case clsPatterns.CaseWidths.CW_48, clsPatterns.CaseWidths.CW_60, clsPatterns.CaseWidths.CW_72
                                        Select Case .CaseHeight
                                            Case clsPatterns.CaseHeights.CH_30, clsPatterns.CaseHeights.CH_42
                                                .CaseError = False
                                            Case Else
                                                .CaseError = True
                                                .ErrorMsg = "Invalid height."
                                        End Select
                                    ' Worked case: a file enclosure reference top of CW_84 gets
                                    ' "Invalid width." at CH_30 or CH_42, and "Invalid height and
                                    ' width." at CH_44. The width test fails first, and the height
                                    ' then picks which of the two messages applies.
                                    Case Else
                                        Select Case .CaseHeight
                                            Case clsPatterns.CaseHeights.CH_30, clsPatterns.CaseHeights.CH_42
                                                .CaseError = True
                                                .ErrorMsg = "Invalid width."
                                            Case Else
                                                .CaseError = True
                                                .ErrorMsg = "Invalid height and width."
                                        End Select
                                End Select
                            ElseIf PatternType = clsPatterns.PatternTypes.Workwall Then
                                ' Same shape as the file enclosure table, with CH_44 as the only
                                ' accepted height. So a CW_60 at CH_42 yields "Invalid height.",
                                ' and a CW_84 at CH_44 yields "Invalid width.".
                                Select Case .CaseWidth
                                    Case clsPatterns.CaseWidths.CW_48, clsPatterns.CaseWidths.CW_60, clsPatterns.CaseWidths.CW_72
                                        Select Case .CaseHeight
                                            Case clsPatterns.CaseHeights.CH_44
                                                .CaseError = False
                                            Case Else
                                                .CaseError = True
                                                .ErrorMsg = "Invalid height."
                                        End Select
                                    Case Else
                                        Select Case .CaseHeight
                                            Case clsPatterns.CaseHeights.CH_44
                                                .CaseError = True
                                                .ErrorMsg = "Invalid width."
                                            Case Else
                                                .CaseError = True
                                                .ErrorMsg = "Invalid height and width."
                                        End Select
                                End Select
                            End If
                        Else
                            ' A reference top beside any element that is not Horizontal, a Shell
                            ' included, fails here whatever its own size.
                            .CaseError = True
                            .ErrorMsg = "Reference Top must be used between two vertical elements"
                        End If
                    End If
                ' The left reference return depends only on its right neighbour. A one-case layout
                ' cannot supply that neighbour, so CaseCount = 1 fails outright before any
                ' neighbour is read.
                ElseIf .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_L Then
                    If CaseCount = 1 Then
                        .CaseError = True
                        If PatternType = clsPatterns.PatternTypes.Workwall Then
                            .ErrorMsg = "Reference Return must be used with a 44 1/2′′(1130mm)-high workwall vertical element (for use with reference return) of same depth."
                        Else
                            .ErrorMsg = "Reference Return must be used with a file enclosure vertical element that accepts a file enclosure reference return."
                        End If
                    Else
                        ' Math.Abs has no effect on index + 1, which is never negative. Only the
                        ' right neighbour's type is tested, and the left side is not checked at
                        ' all.
                        If (_FileCase(Math.Abs(ControlArrayIndex + 1)).HorizontalType = clsPatterns.HorizontalTypes.Horizontal) Then
                            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                                Select Case .CaseWidth
                                    Case clsPatterns.CaseWidths.CW_48, clsPatterns.CaseWidths.CW_60, clsPatterns.CaseWidths.CW_72
                                        Select Case .CaseHeight
                                            Case clsPatterns.CaseHeights.CH_30, clsPatterns.CaseHeights.CH_42
                                                .CaseError = False
                                            Case Else
                                                .CaseError = True
                                                .ErrorMsg = "Invalid height."
                                        End Select
                                    Case Else
                                        Select Case .CaseHeight
                                            Case clsPatterns.CaseHeights.CH_30, clsPatterns.CaseHeights.CH_42
                                                .CaseError = True
                                                .ErrorMsg = "Invalid width."
                                            Case Else
                                                .CaseError = True
                                                .ErrorMsg = "Invalid height and width."
                                        End Select
                                End Select
                            ElseIf PatternType = clsPatterns.PatternTypes.Workwall Then
                                Select Case .CaseWidth
                                    Case clsPatterns.CaseWidths.CW_48, clsPatterns.CaseWidths.CW_60, clsPatterns.CaseWidths.CW_72
                                        Select Case .CaseHeight
                                            Case clsPatterns.CaseHeights.CH_44
                                                .CaseError = False
                                            Case Else
                                                .CaseError = True
                                                .ErrorMsg = "Invalid height."
                                        End Select
                                    Case Else
                                        Select Case .CaseHeight
                                            Case clsPatterns.CaseHeights.CH_44
                                                .CaseError = True
                                                .ErrorMsg = "Invalid width."
                                            Case Else
                                                .CaseError = True
                                                .ErrorMsg = "Invalid height and width."
                                        End Select
                                End Select
                            End If
                        Else
                            ' A right neighbour that is not Horizontal fails with the same
                            ' pattern-specific wording used for the single-case layout.
                            .CaseError = True
                            If PatternType = clsPatterns.PatternTypes.Workwall Then
                                .ErrorMsg = "Reference Return must be used with a 44 1/2′′(1130mm)-high workwall vertical element (for use with reference return) of same depth."
                            Else
                                .ErrorMsg = "Reference Return must be used with a file enclosure vertical element that accepts a file enclosure reference return."
                            End If
                        End If
                    End If
                ' Mirror of the left return: the element it attaches to must sit at index - 1, so
                ' position 0 fails immediately. Unlike the left return, CaseCount is not consulted
                ' here.
                ElseIf .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_R Then
                    If ControlArrayIndex = 0 Then
                        .CaseError = True
                        If PatternType = clsPatterns.PatternTypes.Workwall Then
                            .ErrorMsg = "Reference Return must be used with a 44 1/2′′(1130mm)-high workwall vertical element (for use with reference return) of same depth."
                        Else
                            .ErrorMsg = "Reference Return must be used with a file enclosure vertical element that accepts a file enclosure reference return."
                        End If
                    Else
                        ' Only the left neighbour's type is checked. The size tables that follow
                        ' match the reference-top ones for each pattern.
                        If (_FileCase(Math.Abs(ControlArrayIndex - 1)).HorizontalType = clsPatterns.HorizontalTypes.Horizontal) Then
                            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                                Select Case .CaseWidth
                                    Case clsPatterns.CaseWidths.CW_48, clsPatterns.CaseWidths.CW_60, clsPatterns.CaseWidths.CW_72
                                        Select Case .CaseHeight
                                            Case clsPatterns.CaseHeights.CH_30, clsPatterns.CaseHeights.CH_42
                                                .CaseError = False
                                            Case Else
                                                .CaseError = True
                                                .ErrorMsg = "Invalid height."
                                        End Select
                                    Case Else
                                        Select Case .CaseHeight
                                            Case clsPatterns.CaseHeights.CH_30, clsPatterns.CaseHeights.CH_42
                                                .CaseError = True
                                                .ErrorMsg = "Invalid width."
                                            Case Else
                                                .CaseError = True
                                                .ErrorMsg = "Invalid height and width."
                                        End Select
                                End Select
                            ElseIf PatternType = clsPatterns.PatternTypes.Workwall Then
                                Select Case .CaseWidth
                                    Case clsPatterns.CaseWidths.CW_48, clsPatterns.CaseWidths.CW_60, clsPatterns.CaseWidths.CW_72
                                        Select Case .CaseHeight
                                            Case clsPatterns.CaseHeights.CH_44
                                                .CaseError = False
                                            Case Else
                                                .CaseError = True
                                                .ErrorMsg = "Invalid height."
                                        End Select
                                    Case Else
                                        Select Case .CaseHeight
                                            Case clsPatterns.CaseHeights.CH_44
                                                .CaseError = True
                                                .ErrorMsg = "Invalid width."
                                            Case Else
                                                .CaseError = True
                                                .ErrorMsg = "Invalid height and width."
                                        End Select
                                End Select
                            End If
                        Else
                            .CaseError = True
                            If PatternType = clsPatterns.PatternTypes.Workwall Then
                                .ErrorMsg = "Reference Return must be used with a 44 1/2′′(1130mm)-high workwall vertical element (for use with reference return) of same depth."
                            Else
                                .ErrorMsg = "Reference Return must be used with a file enclosure vertical element that accepts a file enclosure reference return."
                            End If
                        End If
                    End If
                ' Portals are judged only in a workwall pattern. In any other pattern this branch
                ' writes nothing, and the case keeps its prior CaseError and ErrorMsg.
                ElseIf .HorizontalType = clsPatterns.HorizontalTypes.Portals Then
                    If PatternType = clsPatterns.PatternTypes.Workwall Then
                        ' A portal needs an element on each side, so both the last case and
                        ' position 0 fail before any neighbour is read.
                        If .IsLastCase Then
                            .CaseError = True
                            .ErrorMsg = "Portal must be used between two 92 1/2′′(2350mm) high workwall vertical elements (for use with portal) of same depth. "
                        ElseIf ControlArrayIndex = 0 Then
                            .CaseError = True
                            .ErrorMsg = "Portal must be used between two 92 1/2′′(2350mm) high workwall vertical elements (for use with portal) of same depth. "
                        ElseIf (_FileCase(Math.Abs(ControlArrayIndex - 1)).HorizontalType = clsPatterns.HorizontalTypes.Horizontal) And (_FileCase(ControlArrayIndex + 1).HorizontalType = clsPatterns.HorizontalTypes.Horizontal) Then
                            ' Portals accept a wider range than the other types, widths 48 through
                            ' 96, but only height 92. So CW_96 at CH_92 passes and CW_96 at CH_44
                            ' gives "Invalid height.".
                            Select Case .CaseWidth
                                Case clsPatterns.CaseWidths.CW_48, clsPatterns.CaseWidths.CW_60, clsPatterns.CaseWidths.CW_72, clsPatterns.CaseWidths.CW_84, clsPatterns.CaseWidths.CW_96
                                    Select Case .CaseHeight
                                        Case clsPatterns.CaseHeights.CH_92
                                            .CaseError = False
                                        Case Else
                                            .CaseError = True
                                            .ErrorMsg = "Invalid height."
                                    End Select
                                Case Else
                                    Select Case .CaseHeight
                                        Case clsPatterns.CaseHeights.CH_92
                                            .CaseError = True
                                            .ErrorMsg = "Invalid width."
                                        Case Else
                                            .CaseError = True
                                            .ErrorMsg = "Invalid height and width."
                                    End Select
                            End Select
                        Else
                            .CaseError = True
                            .ErrorMsg = "Portal must be used between two 92 1/2′′(2350mm) high workwall vertical elements (for use with portal) of same depth. "
                        End If
                    End If
                ElseIf (.HorizontalType = clsPatterns.HorizontalTypes.Shell) Or (.HorizontalType = clsPatterns.HorizontalTypes.Horizontal) Then
                    If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                        ' In a file enclosure, a shell or horizontal holding no drawer is reported
                        ' as an empty shell.
                        If Not .DrawerPlaced Then
                            .CaseError = True
                            .ErrorMsg = "Empty shell."
                        Else
                            .CaseError = False
                        End If
                    Else
                        ' In any other pattern, only cases with shelves are checked, and
                        ' CheckShelfPlaceError's result becomes the flag. A case with no shelves
                        ' passes.
                        If .ShelfPlaced Then
                            .CaseError = CheckShelfPlaceError(ControlArrayIndex)
                            If .CaseError Then .ErrorMsg = "Shelves are out of range."
                        Else
                            .CaseError = False
                        End If
                    End If
                End If
            End With
' Reached both by normal flow and by the jump for unplaced positions.
NextPosition:
            If ViewError Then DisplayError(ControlArrayIndex)
        Next
    End Sub

    ''' <summary>
    ''' A second rule pass that writes no ErrorMsg and keeps the form's labels in step with the
    ''' layout. The rules resemble CheckConfigurationError but differ in detail. File enclosure left
    ''' returns follow PatternSide and test DrawerPlaced. Workwall returns accept a neighbour with
    ''' shelves or a backer. Portals have no last-case test, and Shell and Horizontal never fail
    ''' here. Under a PatternType that is neither FileEnclosure nor Workwall, CaseError keeps its
    ''' old value, but the display, reset and label steps still run.
    ''' </summary>
    Private Sub CheckConfigurationError1()
        Dim ControlArrayIndex As Integer
        For ControlArrayIndex = 0 To 9
            With _FileCase(ControlArrayIndex)
                ' Here NextPosition sits after the display and label steps, so an unplaced
                ' position gets no DisplayError call and its labels stay as they were.
                If Not .Placed Then GoTo NextPosition
                If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                    If .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_L Then
                        If CaseCount > 1 Then
                            ' With PatternSide = 1, the left return attaches to the element on its
                            ' right; any other value makes it attach on its left. Either way the
                            ' neighbour must hold drawers, not merely be Horizontal.
                            If PatternSide = 1 Then
                                If _FileCase(ControlArrayIndex + 1).DrawerPlaced Then
                                    Select Case .CaseWidth
                                        Case clsPatterns.CaseWidths.CW_48, clsPatterns.CaseWidths.CW_60, clsPatterns.CaseWidths.CW_72
                                            Select Case .CaseHeight
                                                Case clsPatterns.CaseHeights.CH_30, clsPatterns.CaseHeights.CH_42
                                                    .CaseError = False
                                                Case Else
                                                    .CaseError = True
                                            End Select
                                        Case Else
                                            .CaseError = True
                                    End Select
                                Else
                                    .CaseError = True
                                End If
                            Else
                                ' AndAlso stops before _FileCase(-1) is read, so position 0 fails
                                ' on this side.
                                If ControlArrayIndex > 0 AndAlso _FileCase(ControlArrayIndex - 1).DrawerPlaced Then
                                    Select Case .CaseWidth
                                        Case clsPatterns.CaseWidths.CW_48, clsPatterns.CaseWidths.CW_60, clsPatterns.CaseWidths.CW_72
                                            Select Case .CaseHeight
                                                Case clsPatterns.CaseHeights.CH_30, clsPatterns.CaseHeights.CH_42
                                                    .CaseError = False
                                                Case Else
                                                    .CaseError = True
                                            End Select
                                        Case Else
                                            .CaseError = True
                                    End Select
                                Else
                                    .CaseError = True
                                End If
                            End If
                        Else
                            ' A single-case layout has nothing for the return to attach to.
                            .CaseError = True
                        End If
                        ' A left return turns the base access label off and its own vertical label
                        ' on. lblBaseAccess is shared by all positions, so whichever position
                        ' writes it last in the pass sets its final state.
                        lblBaseAccess.Enabled = False
                        verticalLabel(ControlArrayIndex).Enabled = True
                    ' The right return checks only its left neighbour for drawers and ignores
                    ' PatternSide. Its vertical label is switched off whether it passes or fails.
                    ElseIf .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_R Then
                        If CaseCount > 1 Then
                            If ControlArrayIndex > 0 AndAlso _FileCase(Math.Abs(ControlArrayIndex - 1)).DrawerPlaced Then
                                Select Case .CaseWidth
                                    Case clsPatterns.CaseWidths.CW_48, clsPatterns.CaseWidths.CW_60, clsPatterns.CaseWidths.CW_72
                                        Select Case .CaseHeight
                                            Case clsPatterns.CaseHeights.CH_30, clsPatterns.CaseHeights.CH_42
                                                .CaseError = False
                                            Case Else
                                                .CaseError = True
                                        End Select
                                    Case Else
                                        .CaseError = True
                                End Select
                            Else
                                .CaseError = True
                            End If
                        Else
                            .CaseError = True
                        End If
                        verticalLabel(ControlArrayIndex).Enabled = False
                    ' Same neighbour rule as in the first pass, with file enclosure heights 30 and
                    ' 42 accepted.
                    ElseIf .HorizontalType = clsPatterns.HorizontalTypes.ReferenceTop Then
                        ' At index 0 there is no left position, so the neighbour test fails
                        ' there.
                        If ControlArrayIndex > 0 AndAlso ((_FileCase(Math.Abs(ControlArrayIndex - 1)).HorizontalType = clsPatterns.HorizontalTypes.Horizontal) And (_FileCase(ControlArrayIndex + 1).HorizontalType = clsPatterns.HorizontalTypes.Horizontal)) Then
                            Select Case .CaseWidth
                                Case clsPatterns.CaseWidths.CW_48, clsPatterns.CaseWidths.CW_60, clsPatterns.CaseWidths.CW_72
                                    Select Case .CaseHeight
                                        Case clsPatterns.CaseHeights.CH_30, clsPatterns.CaseHeights.CH_42
                                            .CaseError = False
                                        Case Else
                                            .CaseError = True
                                    End Select
                                Case Else
                                    .CaseError = True
                            End Select
                        Else
                            .CaseError = True
                        End If
                        verticalLabel(ControlArrayIndex).Enabled = True
                    ' Here a shell always passes, even with no drawers, and turns off both its
                    ' vertical label and the shared base access label.
                    ElseIf .HorizontalType = clsPatterns.HorizontalTypes.Shell Then
                        .CaseError = False
                        verticalLabel(ControlArrayIndex).Enabled = False
                        ' Example: a Horizontal at 0 enables lblBaseAccess, and a Shell at 1 then
                        ' disables it, so the label ends the pass disabled.
                        lblBaseAccess.Enabled = False
                    ' A horizontal always passes, and only one at position 0 may turn
                    ' lblBaseAccess on.
                    ElseIf .HorizontalType = clsPatterns.HorizontalTypes.Horizontal Then
                        .CaseError = False
                        verticalLabel(ControlArrayIndex).Enabled = True
                        If ControlArrayIndex = 0 Then lblBaseAccess.Enabled = True
                    Else
                        ' Any other type, including Portals in a file enclosure, fails and loses
                        ' its vertical label.
                        .CaseError = True
                        verticalLabel(ControlArrayIndex).Enabled = False
                        If ControlArrayIndex = 0 Then lblBaseAccess.Enabled = False
                    End If
                ElseIf PatternType = clsPatterns.PatternTypes.Workwall Then
                    ' A workwall left return needs a right neighbour that carries shelves or has a
                    ' backer other than None, and PatternSide plays no part.
                    If .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_L Then
                        If CaseCount > 1 Then
                            If (_FileCase(ControlArrayIndex + 1).ShelfPlaced) Or (_FileCase(ControlArrayIndex + 1).WWBacker <> clsWorkwall.WorkwallBackers.None) Then
                                ' Height is tested before width here, but the outcome matches the
                                ' other tables: it passes only with CH_44 and width 48, 60 or 72.
                                If .CaseHeight = clsPatterns.CaseHeights.CH_44 Then
                                    Select Case .CaseWidth
                                        Case clsPatterns.CaseWidths.CW_48, clsPatterns.CaseWidths.CW_60, clsPatterns.CaseWidths.CW_72
                                            .CaseError = False
                                        Case Else
                                            .CaseError = True
                                    End Select
                                Else
                                    .CaseError = True
                                End If
                            Else
                                .CaseError = True
                            End If
                        Else
                            .CaseError = True
                        End If
                        lblBaseAccess.Enabled = False
                        verticalLabel(ControlArrayIndex).Enabled = True
                    ElseIf .HorizontalType = clsPatterns.HorizontalTypes.ReferenceReturn_R Then
                        If CaseCount > 1 Then
                            ' AndAlso guards position 0. Inside the guard, Or evaluates both the
                            ' shelf test and the backer test on the left neighbour.
                            If ControlArrayIndex > 0 AndAlso ((_FileCase(Math.Abs(ControlArrayIndex - 1)).ShelfPlaced) Or (_FileCase(Math.Abs(ControlArrayIndex - 1)).WWBacker <> clsWorkwall.WorkwallBackers.None)) Then
                                Select Case .CaseWidth
                                    Case clsPatterns.CaseWidths.CW_48, clsPatterns.CaseWidths.CW_60, clsPatterns.CaseWidths.CW_72
                                        Select Case .CaseHeight
                                            Case clsPatterns.CaseHeights.CH_44
                                                .CaseError = False
                                            Case Else
                                                .CaseError = True
                                        End Select
                                    Case Else
                                        .CaseError = True
                                End Select
                            Else
                                .CaseError = True
                            End If
                        Else
                            .CaseError = True
                        End If
                        verticalLabel(ControlArrayIndex).Enabled = False
                    ' Workwall reference top: the same neighbour rule as the file enclosure, with
                    ' only CH_44 accepted.
                    ElseIf .HorizontalType = clsPatterns.HorizontalTypes.ReferenceTop Then
                        If ControlArrayIndex > 0 AndAlso ((_FileCase(Math.Abs(ControlArrayIndex - 1)).HorizontalType = clsPatterns.HorizontalTypes.Horizontal) And (_FileCase(ControlArrayIndex + 1).HorizontalType = clsPatterns.HorizontalTypes.Horizontal)) Then
                            Select Case .CaseWidth
                                Case clsPatterns.CaseWidths.CW_48, clsPatterns.CaseWidths.CW_60, clsPatterns.CaseWidths.CW_72
                                    Select Case .CaseHeight
                                        Case clsPatterns.CaseHeights.CH_44
                                            .CaseError = False
                                        Case Else
                                            .CaseError = True
                                    End Select
                                Case Else
                                    .CaseError = True
                            End Select
                        Else
                            .CaseError = True
                        End If
                        verticalLabel(ControlArrayIndex).Enabled = True
                    ' Portals need Horizontal neighbours on both sides, widths 48 to 96 and height
                    ' 92. Unlike the first pass, there is no separate last-case test.
                    ElseIf .HorizontalType = clsPatterns.HorizontalTypes.Portals Then
                        If ControlArrayIndex > 0 AndAlso ((_FileCase(Math.Abs(ControlArrayIndex - 1)).HorizontalType = clsPatterns.HorizontalTypes.Horizontal) And (_FileCase(ControlArrayIndex + 1).HorizontalType = clsPatterns.HorizontalTypes.Horizontal)) Then
                            Select Case .CaseWidth
                                Case clsPatterns.CaseWidths.CW_48, clsPatterns.CaseWidths.CW_60, clsPatterns.CaseWidths.CW_72, clsPatterns.CaseWidths.CW_84, clsPatterns.CaseWidths.CW_96
                                    Select Case .CaseHeight
                                        Case clsPatterns.CaseHeights.CH_92
                                            .CaseError = False
                                        Case Else
                                            .CaseError = True
                                    End Select
                                Case Else
                                    .CaseError = True
                            End Select
                        Else
                            .CaseError = True
                        End If
                        verticalLabel(ControlArrayIndex).Enabled = True
                    ' A workwall shell passes and turns lblBaseAccess on from any position, not
                    ' only from position 0.
                    ElseIf .HorizontalType = clsPatterns.HorizontalTypes.Shell Then
                        .CaseError = False
                        verticalLabel(ControlArrayIndex).Enabled = True
                        lblBaseAccess.Enabled = True
                        CheckShelfPlaceError(ControlArrayIndex)
                    ElseIf .HorizontalType = clsPatterns.HorizontalTypes.Horizontal Then
                        .CaseError = False
                        verticalLabel(ControlArrayIndex).Enabled = True
                        If ControlArrayIndex = 0 Then lblBaseAccess.Enabled = True
                        CheckShelfPlaceError(ControlArrayIndex)
                    Else
                        .CaseError = True
                        If ControlArrayIndex = 0 Then lblBaseAccess.Enabled = False
                        verticalLabel(ControlArrayIndex).Enabled = False
                    End If
                End If
                ' DisplayError runs once CaseError is settled, before any power options are
                ' cleared.
                If ViewError Then DisplayError(ControlArrayIndex)
                ' A failed case cannot keep flip-top, power or accent-light options: all are reset
                ' to their none values, so the label texts built next show nothing selected.
                If .CaseError Then
                    .FTU = clsPatterns.FlipTopLocation.None_FTU
                    .HorizontalPower = clsPatterns.PowerOptions.NonePowered
                    .VerticalPower = clsPatterns.PowerOptions.NonePowered
                    .LeftVerticalPower = clsPatterns.PowerOptions.NonePowered
                    .AccentLight = clsWorkwall.AccentLights.None_Light
                    .VerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
                    .LeftVerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
                End If
                ' Label texts are rebuilt from the case's options after any reset, and PowerLabel
                ' is greyed out while the case is in error.
                PowerLabel(ControlArrayIndex).Text = SetPowerLabelText(_FileCase(ControlArrayIndex))
                PowerLabel(ControlArrayIndex).Enabled = Not .CaseError
                verticalLabel(ControlArrayIndex).Text = SetPowerAccessLabelText(_FileCase(ControlArrayIndex).VerticalPower, _FileCase(ControlArrayIndex).VerticalPowerLocation)
                ' The base access text always comes from position 0's left vertical power and
                ' location, so every placed position rewrites it from the same inputs.
                lblBaseAccess.Text = SetPowerAccessLabelText(_FileCase(0).LeftVerticalPower, _FileCase(0).LeftVerticalPowerLocation)
            End With
NextPosition:
        Next
    End Sub
End Class
