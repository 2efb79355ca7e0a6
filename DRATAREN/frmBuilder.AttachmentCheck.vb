' Checks whether the base units of a free-standing model can be joined by ganging brackets, then
' saves the model files. CheckBaseUnitAttachment splits the units in cBase into consecutive groups
' of two or three by index and checks each group with Check2BaseUnitsAttachment or
' Check3BaseUnitsAttachment. Those checks set the Ganging1Visible and Ganging2Visible flags
' through SetGangingBrackets and leave a message in errCheckMsg when a group fails. On a failure,
' ErrorCheck marks the group's units with PlanningError and, when saving, SaveModelType lets the
' user save anyway. SaveFiles runs the check first and writes the PTY, MSB and SIF files only when
' it returned True.
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Model Builder - Check Attachment Option for Planning Model"


    ''' <summary>
    ''' Returns True only when exactly one base unit exists and it is attachment type A or at most
    ''' 210 wide. With zero or several units it returns False. CheckBaseUnitAttachment repeats the
    ''' same test inline for baseCount 1.
    ''' </summary>
    Private Function MustAttachedBaseUnit() As Boolean
        If baseCount = 1 Then
            If cBase(baseCount - 1).attachmentType = BaseUnit.AttachmentTypes.A Then
                Return True
            Else
                If cBase(baseCount - 1).BUWidth <= 210 Then
                    Return True
                End If
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Sets one joint between the pair: the Ganging2 flag of unit b and the Ganging1 flag of unit
    ''' b1 follow _visible. The outer flags (b's Ganging1 and b1's Ganging2) are always cleared, so
    ''' a bracket left by an earlier grouping of these units does not linger.
    ''' </summary>
    Private Sub SetGangingBrackets(ByVal _visible As Boolean, ByVal b As Integer, ByVal b1 As Integer)
        cBase(b).Ganging2Visible = _visible
        cBase(b1).Ganging1Visible = _visible
        cBase(b).Ganging1Visible = False
        cBase(b1).Ganging2Visible = False
    End Sub
    ''' <summary>
    ''' Three-unit form. The joints b to b1 and b1 to b2 both follow _visible, so the middle unit b1
    ''' carries flags on both sides. The two outer flags are always cleared.
    ''' </summary>
    Private Sub SetGangingBrackets(ByVal _visible As Boolean, ByVal b As Integer, ByVal b1 As Integer, ByVal b2 As Integer)
        cBase(b).Ganging2Visible = _visible
        cBase(b1).Ganging2Visible = _visible
        cBase(b1).Ganging1Visible = _visible
        cBase(b2).Ganging1Visible = _visible
        cBase(b).Ganging1Visible = False
        cBase(b2).Ganging2Visible = False
    End Sub
    ''' <summary>
    ''' Checks the pair at indexes b-1 and b, so b must be at least 1, and shows or hides the
    ''' bracket between them to match the result. errCheckMsg is written only on failure, so after a
    ''' success it still holds whatever an earlier check left there.
    ''' </summary>
    Private Function Check2BaseUnitsAttachment(ByVal b As Integer) As Boolean
        Dim bl As Boolean
        Dim firstUnit As Integer = b - 1
        ' With two type A units, the pair must face opposite ways, have equal Height and both be
        ' One_High. The first test that fails picks the message.
        If cBase(firstUnit).attachmentType = BaseUnit.AttachmentTypes.A And cBase(b).attachmentType = BaseUnit.AttachmentTypes.A Then
            If cBase(firstUnit).FacingFront <> cBase(b).FacingFront Then
                If cBase(firstUnit).Height = cBase(b).Height Then
                    If (cBase(firstUnit).BUHeight = cStorage.BaseUnitHeight.One_High And cBase(b).BUHeight = cStorage.BaseUnitHeight.One_High) Then
                        bl = True
                    Else
                        errCheckMsg = "Base Units must be 17'' high."
                        bl = False
                    End If
                Else
                    errCheckMsg = "Base Units must have the same height and not excess 17'' high."
                    bl = False
                End If
            Else
                errCheckMsg = "Base Units must facing opposite direction."
                bl = False
            End If
        ElseIf cBase(firstUnit).attachmentType = BaseUnit.AttachmentTypes.A And cBase(b).attachmentType = BaseUnit.AttachmentTypes.B _
            Or cBase(firstUnit).attachmentType = BaseUnit.AttachmentTypes.B And cBase(b).attachmentType = BaseUnit.AttachmentTypes.A Then
            ' With one A and one B unit in either order, facing is not compared. Height must
            ' match, and only the first unit's BUHeight is tested.
            If cBase(firstUnit).Height = cBase(b).Height Then
                If (cBase(firstUnit).BUHeight = cStorage.BaseUnitHeight.One_High) Then
                    bl = True
                Else
                    errCheckMsg = "Base Units must be 17'' high."
                    bl = False
                End If
            Else
                errCheckMsg = "Base Units must have the same height and not excess 17'' high."
                bl = False
            End If

        Else
            ' Any other pairing, such as two B units, passes when both face the same way. Units
            ' facing opposite ways must have equal Height.
            If cBase(firstUnit).FacingFront <> cBase(b).FacingFront Then
                If cBase(firstUnit).Height <> cBase(b).Height Then
                    errCheckMsg = "Base Units must have the same height."
                    bl = False
                Else
                    bl = True
                End If
            Else
                bl = True
            End If
        End If

        ' Bracket visibility follows the result, so a failed pair's joint is hidden before
        ' CheckBaseUnitAttachment reports the error.
        If bl = False Then
            SetGangingBrackets(False, firstUnit, b)
        Else
            SetGangingBrackets(True, firstUnit, b)
        End If

        Return bl
    End Function

    ''' <summary>
    ''' Used for the mixes of two B units and one A unit in any order, covering units b-2, b-1 and
    ''' b. When all three face the same way, each must be One_High. Otherwise all three Heights must
    ''' match, and only unit b-2's BUHeight is tested. Example: facings front, back, front count as
    ''' mixed, so equal Heights with b-2 One_High pass.
    ''' </summary>
    Private Function Check3BaseUnitsAttachment_2B_1A(ByVal b As Integer) As Boolean
        Dim bl As Boolean
        If cBase(b - 2).FacingFront = cBase(b - 1).FacingFront And cBase(b).FacingFront = cBase(b - 2).FacingFront Then
            If (cBase(b).BUHeight = cStorage.BaseUnitHeight.One_High And cBase(b - 2).BUHeight = cStorage.BaseUnitHeight.One_High And cBase(b - 1).BUHeight = cStorage.BaseUnitHeight.One_High) Then
                bl = True
            Else
                errCheckMsg = "Base Units must be 17'' high."
                bl = False
            End If
        Else
            If cBase(b - 2).Height = cBase(b - 1).Height And cBase(b).Height = cBase(b - 2).Height Then
                If (cBase(b - 2).BUHeight = cStorage.BaseUnitHeight.One_High) Then
                    bl = True
                Else
                    errCheckMsg = "Base Units must be 17'' high."
                    bl = False
                End If
            Else
                errCheckMsg = "Base Units must be the same height and not excess 17'' high."
                bl = False
            End If
        End If
        If bl = False Then
            SetGangingBrackets(False, b - 2, b - 1, b)
        Else
            SetGangingBrackets(True, b - 2, b - 1, b)
        End If
        Return bl
    End Function

    ''' <summary>
    ''' Rejects every mix of two A units and one B unit outright. It returns without calling
    ''' SetGangingBrackets, so the bracket flags of these three units keep their previous state.
    ''' </summary>
    Private Function Check3BaseUnitsAttachment_2A_1B(ByVal b As Integer) As Boolean
        errCheckMsg = "Cannot have two drawer base units in this planning model."
        Return False
    End Function

    ''' <summary>
    ''' Checks the triple ending at index b, so b must be at least 2. Two-A and two-B mixes are
    ''' handed to the helpers and their results returned directly, skipping the bracket update at
    ''' the end of this function. The remaining mixes, such as three B units, pass when all face the
    ''' same way, or else when all three Heights match.
    ''' </summary>
    Private Function Check3BaseUnitsAttachment(ByVal b As Integer) As Boolean
        Dim bl As Boolean

        ' Three A units get bl False and fall through, so their bracket flags are cleared below.
        If cBase(b).attachmentType = BaseUnit.AttachmentTypes.A And cBase(b - 1).attachmentType = BaseUnit.AttachmentTypes.A And cBase(b - 2).attachmentType = BaseUnit.AttachmentTypes.A Then
            errCheckMsg = "Two of the base units must not be drawer including box or lateral drawers."
            bl = False
        Else
            ' Covers the three orders with two A units, with the B unit in any position.
            If cBase(b - 2).attachmentType = BaseUnit.AttachmentTypes.A And cBase(b - 1).attachmentType = BaseUnit.AttachmentTypes.A And cBase(b).attachmentType = BaseUnit.AttachmentTypes.B Then
                Return Check3BaseUnitsAttachment_2A_1B(b)
            ElseIf cBase(b - 2).attachmentType = BaseUnit.AttachmentTypes.A And cBase(b - 1).attachmentType = BaseUnit.AttachmentTypes.B And cBase(b).attachmentType = BaseUnit.AttachmentTypes.A Then
                Return Check3BaseUnitsAttachment_2A_1B(b)
            ElseIf cBase(b - 2).attachmentType = BaseUnit.AttachmentTypes.B And cBase(b - 1).attachmentType = BaseUnit.AttachmentTypes.A And cBase(b).attachmentType = BaseUnit.AttachmentTypes.A Then
                Return Check3BaseUnitsAttachment_2A_1B(b)
            ElseIf cBase(b - 2).attachmentType = BaseUnit.AttachmentTypes.B And cBase(b - 1).attachmentType = BaseUnit.AttachmentTypes.B And cBase(b).attachmentType = BaseUnit.AttachmentTypes.A Then
                ' Covers the three orders with two B units and one A unit.
                Return Check3BaseUnitsAttachment_2B_1A(b)
            ElseIf cBase(b - 2).attachmentType = BaseUnit.AttachmentTypes.B And cBase(b - 1).attachmentType = BaseUnit.AttachmentTypes.A And cBase(b).attachmentType = BaseUnit.AttachmentTypes.B Then
                Return Check3BaseUnitsAttachment_2B_1A(b)
            ElseIf cBase(b - 2).attachmentType = BaseUnit.AttachmentTypes.A And cBase(b - 1).attachmentType = BaseUnit.AttachmentTypes.B And cBase(b).attachmentType = BaseUnit.AttachmentTypes.B Then
                Return Check3BaseUnitsAttachment_2B_1A(b)
            Else
                ' Reached when no two-A or two-B mix matched, for example three B units.
                If cBase(b).FacingFront = cBase(b - 2).FacingFront And cBase(b).FacingFront = cBase(b - 1).FacingFront Then
                    bl = True
                Else
                    If cBase(b).Height = cBase(b - 2).Height And cBase(b).Height = cBase(b - 1).Height Then
                        bl = True
                    Else
                        errCheckMsg = "Base Units must be the same height."
                        bl = False
                    End If
                End If
            End If
        End If
        If bl = False Then
            SetGangingBrackets(False, b - 2, b - 1, b)
        Else
            SetGangingBrackets(True, b - 2, b - 1, b)
        End If

        Return bl

    End Function
    ''' <summary>
    ''' Marks both units of a failed pair with PlanningError. When _save is True, the user's answer
    ''' from SaveModelType becomes the result, so True means save despite the error. When only
    ''' checking, it returns False.
    ''' </summary>
    Private Function ErrorCheck(ByVal b As Integer, ByVal b1 As Integer, ByVal _save As Boolean) As Boolean
        cBase(b).PlanningError = True
        cBase(b1).PlanningError = True
        If _save Then
            Return SaveModelType()
        End If
        Return False
    End Function
    ''' <summary>
    ''' Shows errCheckMsg from the last failed check with a Yes/No prompt; only Yes returns True.
    ''' </summary>
    Private Function SaveModelType() As Boolean
        If MsgBox(errCheckMsg + vbCr + vbCr + "Do you want to save it anyway?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, InvalidInLineModel) = MsgBoxResult.Yes Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Three-unit form for a failed triple, with the same return rule as the pair version.
    ''' </summary>
    Private Function ErrorCheck(ByVal b As Integer, ByVal b1 As Integer, ByVal b2 As Integer, ByVal _save As Boolean) As Boolean
        cBase(b).PlanningError = True
        cBase(b1).PlanningError = True
        cBase(b2).PlanningError = True
        If _save Then
            Return SaveModelType()
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns whether the model may be saved. Only free-standing models are checked; other
    ''' attachment options, and planning models other than InLine after the bracket count, reach the
    ''' final True. With _save False it checks silently: ClearGangingErrorPic is called first, and
    ''' failures return False without prompts, though ErrorCheck still sets PlanningError.
    ''' </summary>
    Private Function CheckBaseUnitAttachment(Optional ByVal _save As Boolean = True) As Boolean
        If APPAttachmentOption = cStorage.AttachmentOptions.Free_Standing Then
            If AppPlanningModel = cStorage.PlanningModel.InLine Then
                If _save = False Then ClearGangingErrorPic()
                ' A single unit that is type A or 210 or less wide is flagged when saving, and the
                ' "must be attached" prompt decides the result. When only checking, it passes.
                ' Wider units that are not type A always pass.
                If baseCount = 1 Then
                    If cBase(baseCount - 1).attachmentType = BaseUnit.AttachmentTypes.A Or cBase(baseCount - 1).BUWidth <= 210 Then
                        If _save Then
                            cBase(baseCount - 1).PlanningError = True
                            If MsgBox("The Base Unit must be attached." & vbCr & vbCr & "Do you want to save it anyway?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, InvalidInLineModel) = MsgBoxResult.Yes Then
                                Return True
                            Else
                                Return False
                            End If
                        End If
                        Return True
                    Else
                        Return True

                    End If
                ElseIf baseCount = 2 Then
                    ' For baseCount 2 to 10, each check receives the last index of its group.
                    ' totalGangingBracket is set to the number of joints, one per pair and two per
                    ' triple, and only when every group passes. The first failing group is
                    ' reported through ErrorCheck, and later groups are not checked.
                    If Check2BaseUnitsAttachment(1) Then
                        totalGangingBracket = 1
                        Return True
                    Else
                        Return ErrorCheck(0, 1, _save)
                    End If
                ElseIf baseCount = 3 Then
                    ' A single triple has two joints.
                    If Check3BaseUnitsAttachment(2) Then
                        totalGangingBracket = 2
                        Return True
                    Else
                        Return ErrorCheck(0, 1, 2, _save)
                    End If
                ElseIf baseCount = 4 Then
                    ' Pairs 0-1 and 2-3 give 1 + 1 = 2 brackets.
                    If Check2BaseUnitsAttachment(1) Then
                        If Check2BaseUnitsAttachment(3) Then
                            totalGangingBracket = 2
                            Return True
                        Else
                            Return ErrorCheck(2, 3, _save)
                        End If
                    Else
                        Return ErrorCheck(0, 1, _save)
                    End If
                ElseIf baseCount = 5 Then
                    ' Five units is the only count where a passing first pair can still be
                    ' regrouped. Pair 0-1 plus triple 2-4 is tried first, then triple 0-2 plus
                    ' pair 3-4, which rewrites the flags of units 0 to 2. Either way there are 1 +
                    ' 2 = 3 brackets. If both triples fail, units 0, 1 and 2 are reported.
                    If Check2BaseUnitsAttachment(1) Then
                        If Check3BaseUnitsAttachment(4) Then
                            totalGangingBracket = 3
                            Return True
                        ElseIf Check3BaseUnitsAttachment(2) Then
                            If Check2BaseUnitsAttachment(4) Then
                                totalGangingBracket = 3
                                Return True
                            Else
                                Return ErrorCheck(3, 4, _save)
                            End If
                        Else
                            Return ErrorCheck(0, 1, 2, _save)
                        End If
                    Else
                        ' When pair 0-1 fails, the triple 0-2 check overwrites the flags that the
                        ' failed pair check cleared.
                        If Check3BaseUnitsAttachment(2) Then
                            If Check2BaseUnitsAttachment(4) Then
                                totalGangingBracket = 3
                                Return True
                            Else
                                Return ErrorCheck(3, 4, _save)
                            End If
                        Else
                            Return ErrorCheck(0, 1, 2, _save)
                        End If
                    End If
                ElseIf baseCount = 6 Then
                    ' For six or more units, pair 0-1 alone chooses the layout. If it passes,
                    ' pairs are used, ending with a triple when the count is odd; if it fails,
                    ' triples lead. A later failure is reported without trying the other layout.
                    ' Six units give 3 brackets as three pairs or 4 as two triples.
                    If Check2BaseUnitsAttachment(1) Then
                        If Check2BaseUnitsAttachment(3) Then
                            If Check2BaseUnitsAttachment(5) Then
                                totalGangingBracket = 3
                                Return True
                            Else
                                Return ErrorCheck(4, 5, _save)
                            End If
                        Else
                            Return ErrorCheck(2, 3, _save)
                        End If
                    Else
                        If Check3BaseUnitsAttachment(2) Then
                            If Check3BaseUnitsAttachment(5) Then
                                totalGangingBracket = 4
                                Return True
                            Else
                                Return ErrorCheck(3, 4, 5, _save)
                            End If
                        Else
                            Return ErrorCheck(0, 1, 2, _save)
                        End If
                    End If
                ElseIf baseCount = 7 Then
                    ' Seven units: pairs 0-1 and 2-3 plus triple 4-6 give 1 + 1 + 2 = 4. Triple
                    ' 0-2 plus pairs 3-4 and 5-6 give 2 + 1 + 1 = 4.
                    If Check2BaseUnitsAttachment(1) Then
                        If Check2BaseUnitsAttachment(3) Then
                            If Check3BaseUnitsAttachment(6) Then
                                totalGangingBracket = 4
                                Return True
                            Else
                                Return ErrorCheck(4, 5, 6, _save)
                            End If
                        Else
                            Return ErrorCheck(2, 3, _save)
                        End If
                    Else
                        If Check3BaseUnitsAttachment(2) Then
                            If Check2BaseUnitsAttachment(4) Then
                                If Check2BaseUnitsAttachment(6) Then
                                    totalGangingBracket = 4
                                    Return True
                                Else
                                    Return ErrorCheck(5, 6, _save)
                                End If
                            Else
                                Return ErrorCheck(3, 4, _save)
                            End If
                        Else
                            Return ErrorCheck(0, 1, 2, _save)
                        End If
                    End If
                ElseIf baseCount = 8 Then
                    ' Eight units: four pairs give 4. Triples 0-2 and 3-5 plus pair 6-7 give 2 + 2
                    ' + 1 = 5.
                    If Check2BaseUnitsAttachment(1) Then
                        If Check2BaseUnitsAttachment(3) Then
                            If Check2BaseUnitsAttachment(5) Then
                                If Check2BaseUnitsAttachment(7) Then
                                    totalGangingBracket = 4
                                    Return True
                                Else
                                    Return ErrorCheck(6, 7, _save)
                                End If
                            Else
                                Return ErrorCheck(4, 5, _save)
                            End If
                        Else
                            Return ErrorCheck(2, 3, _save)
                        End If
                    Else
                        If Check3BaseUnitsAttachment(2) Then
                            If Check3BaseUnitsAttachment(5) Then
                                If Check2BaseUnitsAttachment(7) Then
                                    totalGangingBracket = 5
                                    Return True
                                Else
                                    Return ErrorCheck(6, 7, _save)
                                End If
                            Else
                                Return ErrorCheck(3, 4, 5, _save)
                            End If
                        Else
                            Return ErrorCheck(0, 1, 2, _save)
                        End If
                    End If
                ElseIf baseCount = 9 Then
                    ' Nine units: three pairs plus triple 6-8 give 1 + 1 + 1 + 2 = 5. Three
                    ' triples give 6.
                    If Check2BaseUnitsAttachment(1) Then
                        If Check2BaseUnitsAttachment(3) Then
                            If Check2BaseUnitsAttachment(5) Then
                                If Check3BaseUnitsAttachment(8) Then
                                    totalGangingBracket = 5
                                    Return True
                                Else
                                    Return ErrorCheck(6, 7, 8, _save)
                                End If
                            Else
                                Return ErrorCheck(4, 5, _save)
                            End If
                        Else
                            Return ErrorCheck(2, 3, _save)
                        End If
                    Else
                        If Check3BaseUnitsAttachment(2) Then
                            If Check3BaseUnitsAttachment(5) Then
                                If Check3BaseUnitsAttachment(8) Then
                                    totalGangingBracket = 6
                                    Return True
                                Else
                                    Return ErrorCheck(6, 7, 8, _save)
                                End If
                            Else
                                Return ErrorCheck(3, 4, 5, _save)
                            End If
                        Else
                            Return ErrorCheck(0, 1, 2, _save)
                        End If
                    End If

                ElseIf baseCount = 10 Then
                    ' Ten units: five pairs give 5. Two triples plus two pairs give 2 + 2 + 1 + 1
                    ' = 6.
                    If Check2BaseUnitsAttachment(1) Then
                        If Check2BaseUnitsAttachment(3) Then
                            If Check2BaseUnitsAttachment(5) Then
                                If Check2BaseUnitsAttachment(7) Then
                                    If Check2BaseUnitsAttachment(9) Then
                                        totalGangingBracket = 5
                                        Return True
                                    Else
                                        Return ErrorCheck(8, 9, _save)
                                    End If
                                Else
                                    Return ErrorCheck(6, 7, _save)
                                End If
                            Else
                                Return ErrorCheck(4, 5, _save)
                            End If
                        Else
                            Return ErrorCheck(2, 3, _save)
                        End If
                    Else
                        If Check3BaseUnitsAttachment(2) Then
                            If Check3BaseUnitsAttachment(5) Then
                                If Check2BaseUnitsAttachment(7) Then
                                    If Check2BaseUnitsAttachment(9) Then
                                        totalGangingBracket = 6
                                        Return True
                                    Else
                                        Return ErrorCheck(8, 9, _save)
                                    End If
                                Else
                                    Return ErrorCheck(6, 7, _save)
                                End If
                            Else
                                Return ErrorCheck(3, 4, 5, _save)
                            End If
                        Else
                            Return ErrorCheck(0, 1, 2, _save)
                        End If
                    End If
                Else
                    ' Zero units or more than ten fail for the InLine model, with no prompt even
                    ' when saving.
                    Return False
                End If
            Else
                ' Counts placed side-one units that have an opposite unit. totalGangingBracket is
                ' reset to zero before counting. The loop reads
                ' indexes 0 to 9, so cBase must hold at least ten entries.
                If baseCount >= 2 Then
                    totalGangingBracket = 0
                    For i As Integer = 0 To 9
                        If cBase(i).Placed _
                            AndAlso cBase(i).StorageLocation = cStorage.StorageLocations.SideOne _
                            AndAlso cBase(i).OppositeIndex >= 0 Then
                            totalGangingBracket += 1
                        End If
                    Next
                End If
            End If
        End If
        ' Reached by every path that did not return above, so these cases are never blocked.
        Return True
    End Function


    'End Modal - Check Attachment Option for Planning Model
#End Region

    ''' <summary>
    ''' Saves the current model. Returns False when there are no units, no name, an invalid name or
    ''' no project path. Otherwise it returns FileSaved, which becomes True only when the PTY file
    ''' was written. CheckBaseUnitAttachment runs with its default save mode, so the user may be
    ''' prompted before any name checks.
    ''' </summary>
    Private Function SaveFiles() As Boolean
        Try
            FileSaved = False
            ' FileSaved is cleared first, so the final return and the exception path report False
            ' unless the PTY save succeeds.
            If baseCount <= 0 Then Return False


            'Attachment Check
            ValidateAttachment = CheckBaseUnitAttachment()

            Wait = True

            Dim ValidateFileName As Boolean = True
            ' An empty name switches to the projects tab and focuses the type selector before
            ' returning.
            If StorageTypeName = "" Then
                Beep()
                Me.C1DockingTabControl.SelectedTab = Me.C1DockingTab_Projects
                cboTypes.Focus()
                StatusHelptext.Text = "Select a Name to save."
                Return False
            Else
                ' When the attachment check returned False, nothing is written, and the method
                ' falls through to return FileSaved, which is still False.
                If ValidateAttachment = True Then
                    ' Names longer than 20 characters or containing a space are refused. InStr is
                    ' 1-based and returns 0 when the text is absent, so "Tall Unit" gives 5 and
                    ' fails, while "TallUnit" gives 0 and passes.
                    If StorageTypeName.Length > 20 Then
                        ValidateFileName = False
                    ElseIf InStr(StorageTypeName, " ") > 0 Then
                        ValidateFileName = False
                    End If
                    'Valid
                    If ValidateFileName = False Then
                        MsgBox("Type name must have no space and no longer than 20 characters", MsgBoxStyle.Information, "  Invalid Panel Type Name")
                        cboTypes.Focus()
                        Return False
                    End If

                    '---v1.4.2 ---
                    If strTheProjectPath = "" Then

                        MsgBox("There is currently no project path set." & vbCr & _
                            "Save files are saved to the project directory, so can not continue.", _
                            MsgBoxStyle.Exclamation, "  No Project Path Specified - Can Not Save")
                        Return False
                    End If
                    '-------

                    Me.Cursor = Cursors.WaitCursor
                    ' The PTY file goes to the project folder, the MSB file to the 3D symbol folder
                    ' and the SIF file to the SIF folder. Only the PTY result decides FileSaved.
                    If Save_PTY(strTheProjectPath & "\" & StorageTypeName & ".pty") Then
                        ' The MSB and SIF results are ignored. Both use the same base name as the
                        ' PTY file, each in its own folder.
                        Save_MSB(strThe3DSym_Dir & "\" & StorageTypeName & ".msb")
                        Save_SIF(strTheSIFFiles_Dir & "\" & StorageTypeName & ".sif")

                        Dim newProjExtra As String = StorageTypeName & ".pty"

                        With lstTypesList
                            'select new created file
                            If (lstTypesList.FindString(newProjExtra) < 0) Then
                                ' FindString matches items that begin with the text, ignoring
                                ' case, so an existing entry starting with this name counts as
                                ' present and is not added again.
                                lstTypesList.Items.Add(newProjExtra)
                            End If
                            ' Any current selection is cleared before the new file is selected.
                            For i As Integer = 0 To lstTypesList.Items.Count - 1
                                If lstTypesList.SelectedIndex = i Then
                                    lstTypesList.SetSelected(i, False)
                                End If
                            Next
                            ' Selects the first item that begins with the new file name.
                            lstTypesList.SelectedIndex = lstTypesList.FindString(newProjExtra)
                        End With
                        newType = False
                        StatusHelptext.Text = "File is Saved"
                        If typeChanged Then typeChanged = False
                        FileSaved = True

                        ' Switches the docking tab control to its second tab after a successful
                        ' save.
                        Me.C1DockingTabControl.SelectedIndex = 1

                    Else
                        StatusHelptext.Text = "File is not Saved"
                        FileSaved = False
                    End If

                    'v1.2.1 Dont replace - it it does, it deletes everything including project PTX/MSB files
                    cmm.ReplaceExistingFile = False
                End If
            End If

            ' Restores the cursor and clears Wait on the normal path, including when the
            ' attachment check failed.
            Me.Cursor = Cursors.Default

            Wait = False
        Catch ex As Exception
            ' Any exception is shown with its full text. The method then returns FileSaved as it
            ' stood, which is False unless the PTY save had already finished.
            MsgBox(ex.ToString & vbCr & ex.Message, MsgBoxStyle.Information, sTITLE)

        End Try
        Return FileSaved
    End Function

End Class
