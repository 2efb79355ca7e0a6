' Loads and stores a case layout as an INI-style .pty project file, and keeps the form's case,
' shelf and drawer controls in step with it. OpenPty reads the Project Info and Case sections into
' the form's shared fields and the ten _FileCase slots. It then reads, by pattern type, either the
' Shelves section into forty _Shelf slots or the Drawer section into twenty _Drawer slots, placing
' each control and refreshing labels, lengths and power images. SaveFiles writes the same sections
' under the same key names, for placed slots only, then writes the .sif file and clears Changed.
' The save handlers and SaveAs choose the path and type name it uses, and FindTotalRunWidth adds
' up the case widths plus a vertical thickness per case.
Option Strict Off
Option Explicit On

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads Project Info and Case first, then Shelves or Drawer depending on the PatternType just
    ''' read, so the file's own type decides which section is used. Any exception while reading
    ''' shows the full exception text and resets the form through ClearAll, so a half-read layout is
    ''' not left on screen.
    ''' </summary>
    Private Sub OpenPty(ByVal filename As String)
        '
        '*******************************************************************
        '
        'Function Name: OpenPty
        '
        'Description: This function takes the information located in the *.pty project
        '               file and inserts the case(s) along with any shelving and drawers
        '               back into position during file open.
        '
        '*******************************************************************
        '
        'Parameter List:
        '  Parameter     I/O   Description
        '    - filename   I   - String that represents a file name and path
        '
        '*******************************************************************

        Dim J As Integer
        ' pos holds the index of the last path separator, szFileName the bare file name, and
        ' TempStr the raw text of optional keys, where an empty string means the key is absent.
        Dim pos As Integer
        Dim szFileName As String = ""
        Dim TempStr As String

        Try
            ' Takes whichever of backslash or the platform separator occurs last. For
            ' "C:\proj\A.pty", pos is 8, and Right keeps the last 5 characters, "A.pty".
            pos = Math.Max(InStrRev(filename, "\"), InStrRev(filename, IO.Path.DirectorySeparatorChar))
            If pos > 0 Then
                szFileName = Microsoft.VisualBasic.Right(filename, filename.Length - pos)
            End If

            'check here to see if the pty file is same as the one we worked last time.
            'if the file is same as the one we worked last time, do nothing

            If szFileName = TypeName & ".pty" And CaseCount > 0 Then
                ' A project whose file name matches the current TypeName plus ".pty" is not
                ' reloaded while cases are on the panel. A path with no separator leaves
                ' szFileName empty, so that check cannot match and the file is always read.
                Exit Sub
            End If

            '*******************************************************************
            '
            'Description: Clear all variables to an initial state so that the
            '               program knows not to display a certain item
            '
            'Parameter List:
            '  Parameter     I/O   Description
            '    none
            '
            '*******************************************************************

            ClearAll()

            '*******************************************************************
            '
            'Description: This code will fill in the project and case
            '               information about the layout that is read in.  These
            '               variables will then be used in rebuilding the run to their
            '               exact placement.  Numerous variables will be set here which
            '               the program will use later to assess the pattern information
            '               for this layout.
            '
            'Parameter List:
            '  Parameter     I/O   Description
            '    none
            '
            '*******************************************************************
            'set boolean variable so that the odd group indexes (reset to -1) do not try to display
            resizeHeight = True

            ' Project-level values are all read before any case, because each case takes its depth
            ' and height from NewDepth and NewHeight rather than from its own keys.
            TypeName = cmm.INI_Read("Project Info", "Name", filename, "")
            PatternType = Patterns.ConverteStringToPatternType(cmm.INI_Read("Project Info", "Type", filename, ""))
            Text = GetFormText(TypeName)
            NewDepth = Patterns.ConverteStringToDepth(cmm.INI_Read("Project Info", "Depth", filename, ""))
            NewHeight = Patterns.ConverteStringToCaseHeight(cmm.INI_Read("Project Info", "Height", filename, ""))
            NewWidth = Patterns.ConverteStringToCaseWidth(cmm.INI_Read("Project Info", "Width", filename, ""))
            ' Length is parsed as a Double, while TopPoint and LastCaseRight are parsed as
            ' integers.
            DefinedLength = cmm.ConvertStrToDbl(cmm.INI_Read("Project Info", "Length", filename, ""))
            DefinedLengthLabel = cmm.INI_Read("Project Info", "LengthLabel", filename, "")
            TOPPOINT = cmm.ConvertStrToInt(cmm.INI_Read("Project Info", "TopPoint", filename, ""))
            LastCaseRight = cmm.ConvertStrToInt(cmm.INI_Read("Project Info", "LastCaseRight", filename, ""))
            ' CaseCount comes from the file's own "Case Count" key, not from counting placed
            ' slots; the TrueLength branch and the brush loop below both rely on this stored
            ' value.
            CaseCount = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case Count", filename, ""))

            ' All ten slots are checked whatever CaseCount says, so a placed slot beyond CaseCount
            ' is still loaded; each slot's keys are prefixed "Case_J_".
            For J = 0 To 9
                With _FileCase(J)
                    ' UCase makes "true", "True" and "TRUE" all count as placed. A missing key or
                    ' any other value leaves the slot as ClearAll set it.
                    If UCase(cmm.INI_Read("Case", "Case_" & J & "_Placed", filename, "")) = "TRUE" Then
                        .Placed = True
                        .CaseIndex = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_CaseIndex", filename, ""))
                        .Parent = Me.pnlRoom
                        .Type = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_Type", filename, ""))
                        .HorizontalType = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_HorizontalType", filename, ""))
                        ' Depth and height are shared by the whole run, while width is stored for
                        ' each case.
                        .CaseDepth = NewDepth
                        .CaseHeight = NewHeight
                        .CaseWidth = Patterns.ConverteStringToCaseWidth(cmm.INI_Read("Case", "Case_" & J & "_Width", filename, ""))
                        .Top = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_Top", filename, ""))
                        .Left = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_Left", filename, ""))
                        .CaseLocation = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_CaseLocation", filename, ""))
                        .GroupName = cmm.INI_Read("Case", "Case_" & J & "_GroupName", filename, "")
                        .GroupLabelIndex = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_GroupLabelIndex", filename, ""))
                        ' The three label indexes and the group label index read here are replaced
                        ' further down by values taken from the label controls' names.
                        .SizeLabelIndex = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_SizeLabelIndex", filename, ""))
                        .PowerLabelIndex = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_PowerLabelIndex", filename, ""))
                        .HorizontalPower = Patterns.ConverteStringToPowerOption(cmm.INI_Read("Case", "Case_" & J & "_Power", filename, ""))
                        .VerticalPower = Patterns.ConverteStringToPowerOption(cmm.INI_Read("Case", "Case_" & J & "_VerticalPower", filename, ""))
                        .LeftVerticalPower = Patterns.ConverteStringToPowerOption(cmm.INI_Read("Case", "Case_" & J & "_leftVerticalPower", filename, ""))
                        .AccessDoorIndex = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_AccessDoorIndex", filename, ""))
                        .VerticalPowerLocation = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_VerticalPowerLocation", filename, ""))
                        .LeftVerticalPowerLocation = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_LeftVericalPowerLocation", filename, ""))
                        .FTU = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_FTU", filename, ""))
                        ' CBool on a string accepts "True" or "False" and numeric text, but throws
                        ' on an empty string. A placed case missing IsLastCase, Error,
                        ' DrawerPlaced or ShelfPlaced therefore sends the whole open to the Catch
                        ' block and clears the form.
                        .IsLastCase = CBool(cmm.INI_Read("Case", "Case_" & J & "_IsLastCase", filename, ""))
                        .CaseError = CBool(cmm.INI_Read("Case", "Case_" & J & "_Error", filename, ""))
                        .DrawerPlaced = CBool(cmm.INI_Read("Case", "Case_" & J & "_DrawerPlaced", filename, ""))
                        .DrawerIndex1 = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_DrawerIndex1", filename, ""))
                        .DrawerIndex2 = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_DrawerIndex2", filename, ""))
                        .ShelfPlaced = CBool(cmm.INI_Read("Case", "Case_" & J & "_ShelfPlaced", filename, ""))
                        .ShelfCounts = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_ShelfCounts", filename, ""))
                        .SuspendedShelfRows_Side1 = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_ShelfCountSide1", filename, ""))
                        .SuspendedShelfHeightSide1 = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_ShelfHeightSide1", filename, ""))
                        .SuspendedShelfRows_Side2 = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_ShelfCountSide2", filename, ""))
                        .SuspendedShelfHeightSide2 = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_ShelfHeightSide2", filename, ""))
                        .WWBacker = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_WorkwallBacker", filename, ""))
                        .WWBackerWidth = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_WorkwallBackerWidth", filename, ""))
                        .AccentLight = cmm.ConvertStrToInt(cmm.INI_Read("Case", "case_" & J & "_AccentLight", filename, ""))
                        .FEBacker = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_FEBacker", filename, ""))
                        ' NewFEBacker is overwritten for each placed case, so it ends up holding
                        ' the last placed slot's backer.
                        NewFEBacker = .FEBacker
                        .SuspendedShelfStyle_side1 = cmm.INI_Read("Case", "Case_" & J & "_SuspendedShelfStyle1", filename, "")
                        .SuspendedShelfStyle_side2 = cmm.INI_Read("Case", "Case_" & J & "_SuspendedShelfStyle2", filename, "")
                        .TopSurfaceMaterial = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_TopSurfaceMaterial", filename, ""))
                        .LeftLegMaterial = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_LeftLegMaterial", filename, ""))
                        .RightLegMaterial = cmm.ConvertStrToInt(cmm.INI_Read("Case", "Case_" & J & "_RightLegMaterial", filename, ""))

                        ' This key is optional. When it is absent, RightLegMaterialSaved keeps
                        ' whatever value it already had, instead of being converted from empty
                        ' text.
                        TempStr = cmm.INI_Read("Case", "Case_" & J & "_RightLegMaterialsaved", filename, "")
                        If TempStr <> "" Then .RightLegMaterialSaved = cmm.ConvertStrToInt(TempStr)

                        .TopShelf = cmm.INI_Read("Case", "Case_" & J & "_TopShelf", filename, "")
                        .Visible = True
                        .BringToFront()
                        ' The size label is positioned from the case and its power and vertical
                        ' labels, so Top, Left and the power fields must already be loaded.
                        SizeLabel(J).Location = CaseSizeLocation(_FileCase(J), SizeLabel(J), PowerLabel(J), verticalLabel(J))
                        ' The stored index is set to the number formed by the characters after the
                        ' first 13 of the label's name, tying the case to the label control that
                        ' is actually shown.
                        .SizeLabelIndex = cmm.ConvertStrToInt(SizeLabel(J).Name.Substring(13))
                        .PowerLabelIndex = cmm.ConvertStrToInt(PowerLabel(J).Name.Substring(8))
                        .AccessDoorIndex = cmm.ConvertStrToInt(verticalLabel(J).Name.Substring(13))
                        ' The group label is placed only after GroupName and the case position are
                        ' loaded; its index then comes from the characters after the first 10 of
                        ' its name.
                        GroupId(J).Location = GroupIDLocation(_FileCase(J), GroupId(J))
                        .GroupLabelIndex = cmm.ConvertStrToInt(GroupId(J).Name.Substring(10))
                        ' Runs after CaseError is loaded, so the case's error state is shown at
                        ' once.
                        DisplayError(J)
                        If CaseCount = 0 Then
                            ' When the file's Case Count is zero but a slot is placed, each such
                            ' case adds its control width minus NewDepth. Otherwise the full
                            ' control width is added to TrueLength.
                            TrueLength = TrueLength + (.Width - NewDepth)
                        Else
                            TrueLength = TrueLength + .Width
                        End If

                    End If
                End With
            Next J

            ' Sets each placed case's TriangleBrush from the top surface material of the next
            ' slot: Laminate gives Gainsboro and Veneer gives Sienna. The slot at CaseCount - 1
            ' has no next case and is skipped, and any other material leaves the brush unchanged.
            If CaseCount > 1 Then
                For J = 0 To CaseCount - 1
                    With _FileCase(J)
                        If .Placed = True Then
                            If J <> CaseCount - 1 Then
                                If _FileCase(J + 1).TopSurfaceMaterial = clsPatterns.Material.Laminate Then
                                    .TriangleBrush = Brushes.Gainsboro
                                ElseIf _FileCase(J + 1).TopSurfaceMaterial = clsPatterns.Material.Veneer Then
                                    .TriangleBrush = Brushes.Sienna
                                End If
                            End If
                        End If
                    End With
                Next
            End If

            ' Both run only after every case is in place, since they work over the whole run and
            ' TrueLength.
            CheckHorizontalType()
            SetTrueLengthLabel()

            ' A workwall shows the wall sketch pad and disables the file pad; the file enclosure
            ' branch does the reverse.
            If PatternType = clsPatterns.PatternTypes.Workwall Then
                'put the wall sketch pad on the display and extend the bottom
                szWall.Enabled = True
                szFile.Enabled = False
                szWall.Collapsed = False

                TempStr = cmm.INI_Read("Shelves", "ShelfCount", filename, "")
                ' A missing ShelfCount key counts as zero, which skips reading every shelf slot.
                If TempStr <> "" Then ShelfCount = cmm.ConvertStrToInt(TempStr) Else ShelfCount = 0

                If ShelfCount > 0 Then
                    ' Shelf slots 0 to 39 are scanned independently of ShelfCount, and only slots
                    ' marked TRUE are filled.
                    For J = 0 To 39
                        If UCase(cmm.INI_Read("Shelves", "Shelves_" & J & "_Placed", filename, "")) = "TRUE" Then
                            With _Shelf(J)
                                .Placed = True
                                .ShelfType = cmm.ConvertStrToInt(cmm.INI_Read("Shelves", "Shelves_" & J & "_Type", filename, ""))
                                .ShelfHeight = Workwall.ConverteStringToShelfHeight(cmm.INI_Read("Shelves", "Shelves_" & J & "_Height", filename, ""))
                                .WorkSurfaceHeight = cmm.ConvertStrToDbl(cmm.INI_Read("Shelves", "Shelves_" & J & "_WorkSurfaceHeight", filename, ""))
                                .TopLocation = cmm.ConvertStrToInt(cmm.INI_Read("Shelves", "Shelves_" & J & "_TopLocation", filename, ""))
                                .ShelfOption = Workwall.ConverteStringToShelfOption(cmm.INI_Read("Shelves", "Shelves_" & J & "_Option", filename, ""))
                                .ShelfBacker = Workwall.ConverteStringToShelfBacker(cmm.INI_Read("Shelves", "Shelves_" & J & "_Backer", filename, ""))
                                .ShelfDoor = Workwall.ConverteStringToShelfDoor(cmm.INI_Read("Shelves", "Shelves_" & J & "_ShelfDoor", filename, ""))
                                .Level = cmm.ConvertStrToInt(cmm.INI_Read("Shelves", "Shelves_" & J & "_suspendedShelfLevel", filename, ""))
                                .DoorSets = cmm.ConvertStrToInt(cmm.INI_Read("Shelves", "Shelves_" & J & "_doorSets", filename, ""))
                                TempStr = cmm.INI_Read("Shelves", "Shelves_" & J & "_doorLock", filename, "")
                                ' A missing doorLock key gives False, whereas the CShort on Side
                                ' below throws on a missing key and aborts the open.
                                If TempStr <> "" Then .DoorLock = CBool(TempStr) Else .DoorLock = False
                                .BaseCaseIndex = cmm.ConvertStrToInt(cmm.INI_Read("Shelves", "Shelves_" & J & "_BaseCaseIndex", filename, ""))
                                .Side = CShort(cmm.INI_Read("Shelves", "Shelves_" & J & "_Side", filename, ""))
                                ' The position is computed last, because it needs BaseCaseIndex
                                ' and TopLocation. FindShelfTopInPixel turns the stored top into a
                                ' vertical position, and SnapShelfIntolocation lines the shelf up
                                ' against its base case.
                                .Location = SnapShelfIntolocation(J, .BaseCaseIndex, FindShelfTopInPixel(J, .BaseCaseIndex, .TopLocation))
                                ' On a DP_42 depth, side 1 shelves are drawn above and other
                                ' shelves are drawn behind, so the two faces of the run layer
                                ' correctly.
                                If NewDepth = clsPatterns.Depth.DP_42 Then
                                    If .Side = 1 Then .BringToFront() Else .SendToBack()
                                End If
                            End With
                        End If
                    Next
                End If
            ElseIf PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                'put the file enclosure sketch pad on the display and extend the bottom
                TempStr = cmm.INI_Read("Drawer", "_DrawerCount", filename, "")
                ' A missing _DrawerCount key counts as zero, so no drawer slot is read.
                If TempStr <> "" Then DrawerCount = cmm.ConvertStrToInt(TempStr) Else DrawerCount = 0

                'place drawer
                If DrawerCount > 0 Then
                    ' Drawer slots 0 to 19 are scanned independently of DrawerCount.
                    For J = 0 To 19
                        With _Drawer(J)
                            If UCase(cmm.INI_Read("Drawer", "Drawer_" & J & "_Placed", filename, "")) = "TRUE" Then
                                .Placed = True
                                .Parent = Me.pnlRoom
                                .DrawerDepth = NewDepth
                                .DrawerHeight = Patterns.ConverteStringToCaseHeight(cmm.INI_Read("Drawer", "Drawer_" & J & "_Height", filename, ""))
                                .DrawerWidth = Patterns.ConverteStringToCaseWidth(cmm.INI_Read("Drawer", "Drawer_" & J & "_Width", filename, ""))
                                .BaseCaseIndex = cmm.ConvertStrToInt(cmm.INI_Read("Drawer", "Drawer_" & J & "_BaseCaseIndex", filename, ""))
                                ' Snapping happens once height, width and base case are known, and
                                ' before the front, pull and side are read.
                                SnapDrawerIntoLocation(_Drawer(J), .BaseCaseIndex)
                                .Front = FileEnclosure.ConverteStringToFront(cmm.INI_Read("Drawer", "Drawer_" & J & "_Front", filename, ""))
                                ' NewFront and NewPull end up holding the values of the last
                                ' placed drawer.
                                NewFront = .Front
                                .Pull = FileEnclosure.ConverteStringToPull(cmm.INI_Read("Drawer", "Drawer_" & J & "_Pull", filename, ""))
                                NewPull = .Pull
                                .Side = CShort(cmm.INI_Read("Drawer", "Drawer_" & J & "_Side", filename, ""))
                                TempStr = cmm.INI_Read("Drawer", "Drawer_" & J & "_Fliped", filename, "")
                                If TempStr <> "" Then .Fliped = CBool(TempStr) Else .Fliped = False
                                ' The part number is looked up after Front, Pull, Side and Fliped
                                ' are set, since it is found from the drawer in slot J.
                                .Partnumber = FindPartNumber_Drawer(J)
                                .Visible = True
                                .BringToFront()
                            End If
                        End With
                    Next J
                    ' Called once after all drawers are loaded, so the drawers end up in front of
                    ' the cases that were brought forward earlier.
                    BringDrawerToFront()
                End If
                szWall.Enabled = False
                szFile.Enabled = True
                szFile.Collapsed = False
            End If

            ' The group-display suppression set before reading ends here, once every case, shelf
            ' and drawer is placed.
            resizeHeight = False

            ' The run totals are recomputed, and then TotalWidth is taken from the loaded case
            ' widths.
            NewTotalLength(False, False)

            TotalWidth = FindTotalRunWidth()
            'allow vewing menu to be accessible
            UpdateMenuView()

            'show power indicator
            For J = 0 To 9
                ' Slot 0 gets the image for both settings (True, then False); every other visible
                ' or placed slot gets only the False setting.
                If _FileCase(J).Visible Or _FileCase(J).Placed Then
                    If J = 0 Then
                        SetVerticalPowerImage(J, True)
                    End If
                    SetVerticalPowerImage(J, False)
                End If
            Next

        Catch ex As Exception
            ' The full exception text is shown in a critical message box, and then ClearAll drops
            ' whatever was partly loaded.
            MsgBox(ex.ToString, vbCritical + MsgBoxStyle.OkOnly, "Zalvovex Patterns - Open PTY File")
            ClearAll()
        End Try

    End Sub

    Private Sub menuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFileOpen.Click
        '
        '*******************************************************************
        '
        'Description: open file
        '
        '*******************************************************************
        '
        'Parameter List:
        'Parameter     I/O   Description
        '  none
        '
        '*******************************************************************

        ShowOpen()
    End Sub

    ''' <summary>
    ''' Handles both the toolbar and the menu Save. With no type name yet, it goes through SaveAs.
    ''' Otherwise it overwrites ProjectPath\TypeName.pty and keeps the current TypeName.
    ''' </summary>
    Private Sub tblsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tblsave.Click, menuFileSave.Click
        If TypeName = "" Then
            SaveAs()
        Else
            ' The path is always rebuilt from ProjectPath, so a project opened from another folder
            ' is saved into ProjectPath.
            SaveFiles(ProjectPath & "\" & TypeName & ".pty", PatternType, False)
        End If
    End Sub

    ''' <summary>
    ''' Handles both the toolbar and the menu Save As; SaveAs's result is ignored here.
    ''' </summary>
    Private Sub tblSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tblSaveAs.Click, menuFileSaveAs.Click
        SaveAs()
    End Sub

    ''' <summary>
    ''' Asks for a .pty file in the project folder and saves the layout there under its name.
    ''' Returns False on Cancel.
    ''' </summary>
    Private Function SaveAs() As Boolean
        ' The dialog starts in ProjectPath and suggests the current type name. When TypeName is
        ' empty, the suggested name is just ".pty".
        Dim dlg As New SaveFileDialog

        With dlg
            .Title = "Save As"
            .Filter = "pty files (*.pty)|*.pty|All files (*.*)|*.*"
            .DefaultExt = "pty"
            .InitialDirectory = ProjectPath
            .FileName = TypeName & ".pty"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' NewName True makes SaveFiles take the type name from the chosen file name; its
                ' result, including False for a blank name, is passed on to the caller.
                Return SaveFiles(.FileName, PatternType, True)
            End If
        End With
        Return False
    End Function

    ''' <summary>
    ''' Writes the layout to filename with the keys OpenPty reads, then the bill of materials to
    ''' TypeName.sif in the SIF folder. NewName takes the type name from the file name. An empty
    ''' type name saves nothing and returns False.
    ''' </summary>
    Private Function SaveFiles(ByVal filename As String, ByVal PT As clsPatterns.PatternTypes, ByVal NewName As Boolean) As Boolean
        Dim J As Integer
        Dim K As String

        If NewName Then
            ' Keeps the text after the last backslash or slash, then drops a ".pty" ending in any
            ' letter case. For "C:\p\Run1.PTY", K becomes "Run1.PTY" and then "Run1".
            K = Mid(filename, Math.Max(InStrRev(filename, "\"), InStrRev(filename, "/")) + 1)
            If LCase(K).EndsWith(".pty") Then K = K.Substring(0, K.Length - 4)
            If Trim(K) = "" Then Return False
            TypeName = K
        End If
        ' When the name is kept rather than taken from the path, a blank TypeName also stops the
        ' save before the file is touched.
        If Trim(TypeName) = "" Then Return False
        ' Only placed slots are written, so no slot of an earlier, longer layout may stay.
        If IO.File.Exists(filename) Then IO.File.Delete(filename)

        ' Every key name and section here must match the one OpenPty reads, because the reader
        ' looks keys up by exact name.
        cmm.INI_Write("Project Info", "Name", TypeName, filename)
        cmm.INI_Write("Project Info", "Type", Patterns.ConvertePaternTypesToString(PT), filename)
        cmm.INI_Write("Project Info", "Depth", Patterns.ConverteDepthToString(NewDepth), filename)
        cmm.INI_Write("Project Info", "Height", Patterns.ConverteCaseHeightToString(NewHeight), filename)
        cmm.INI_Write("Project Info", "Width", Patterns.ConverteCaseWidthToString(NewWidth), filename)
        cmm.INI_Write("Project Info", "Length", DefinedLength, filename)
        cmm.INI_Write("Project Info", "LengthLabel", DefinedLengthLabel, filename)
        cmm.INI_Write("Project Info", "TopPoint", TOPPOINT, filename)
        cmm.INI_Write("Project Info", "LastCaseRight", LastCaseRight, filename)
        ' Case Count is written from CaseCount rather than from a count of placed slots, and
        ' OpenPty uses it the same way.
        cmm.INI_Write("Case", "Case Count", CaseCount, filename)

        ' Only placed slots get keys; an absent "Placed" key is what makes OpenPty skip a slot.
        For J = 0 To 9
            With _FileCase(J)
                If .Placed Then
                    K = "Case_" & J & "_"
                    cmm.INI_Write("Case", K & "Placed", "TRUE", filename)
                    cmm.INI_Write("Case", K & "CaseIndex", .CaseIndex, filename)
                    cmm.INI_Write("Case", K & "Type", CInt(.Type), filename)
                    cmm.INI_Write("Case", K & "HorizontalType", CInt(.HorizontalType), filename)
                    cmm.INI_Write("Case", K & "Width", Patterns.ConverteCaseWidthToString(.CaseWidth), filename)
                    cmm.INI_Write("Case", K & "Top", .Top, filename)
                    cmm.INI_Write("Case", K & "Left", .Left, filename)
                    cmm.INI_Write("Case", K & "CaseLocation", .CaseLocation, filename)
                    cmm.INI_Write("Case", K & "GroupName", .GroupName, filename)
                    cmm.INI_Write("Case", K & "GroupLabelIndex", .GroupLabelIndex, filename)
                    cmm.INI_Write("Case", K & "SizeLabelIndex", .SizeLabelIndex, filename)
                    cmm.INI_Write("Case", K & "PowerLabelIndex", .PowerLabelIndex, filename)
                    cmm.INI_Write("Case", K & "Power", Patterns.ConvertePowerOptionToString(.HorizontalPower), filename)
                    cmm.INI_Write("Case", K & "VerticalPower", Patterns.ConvertePowerOptionToString(.VerticalPower), filename)
                    cmm.INI_Write("Case", K & "leftVerticalPower", Patterns.ConvertePowerOptionToString(.LeftVerticalPower), filename)
                    cmm.INI_Write("Case", K & "AccessDoorIndex", .AccessDoorIndex, filename)
                    cmm.INI_Write("Case", K & "VerticalPowerLocation", CInt(.VerticalPowerLocation), filename)
                    ' This key and "case_J_AccentLight" below are spelled exactly as OpenPty reads
                    ' them, so both sides must be changed together.
                    cmm.INI_Write("Case", K & "LeftVericalPowerLocation", CInt(.LeftVerticalPowerLocation), filename)
                    cmm.INI_Write("Case", K & "FTU", CInt(.FTU), filename)
                    ' Booleans are written in the form CBool reads back; OpenPty converts these
                    ' four with CBool and fails on an empty value.
                    cmm.INI_Write("Case", K & "IsLastCase", .IsLastCase, filename)
                    cmm.INI_Write("Case", K & "Error", .CaseError, filename)
                    cmm.INI_Write("Case", K & "DrawerPlaced", .DrawerPlaced, filename)
                    cmm.INI_Write("Case", K & "DrawerIndex1", .DrawerIndex1, filename)
                    cmm.INI_Write("Case", K & "DrawerIndex2", .DrawerIndex2, filename)
                    cmm.INI_Write("Case", K & "ShelfPlaced", .ShelfPlaced, filename)
                    cmm.INI_Write("Case", K & "ShelfCounts", .ShelfCounts, filename)
                    cmm.INI_Write("Case", K & "ShelfCountSide1", .SuspendedShelfRows_Side1, filename)
                    cmm.INI_Write("Case", K & "ShelfHeightSide1", .SuspendedShelfHeightSide1, filename)
                    cmm.INI_Write("Case", K & "ShelfCountSide2", .SuspendedShelfRows_Side2, filename)
                    cmm.INI_Write("Case", K & "ShelfHeightSide2", .SuspendedShelfHeightSide2, filename)
                    cmm.INI_Write("Case", K & "WorkwallBacker", CInt(.WWBacker), filename)
                    cmm.INI_Write("Case", K & "WorkwallBackerWidth", CInt(.WWBackerWidth), filename)
                    cmm.INI_Write("Case", "case_" & J & "_AccentLight", CInt(.AccentLight), filename)
                    cmm.INI_Write("Case", K & "FEBacker", CInt(.FEBacker), filename)
                    cmm.INI_Write("Case", K & "SuspendedShelfStyle1", .SuspendedShelfStyle_side1, filename)
                    cmm.INI_Write("Case", K & "SuspendedShelfStyle2", .SuspendedShelfStyle_side2, filename)
                    cmm.INI_Write("Case", K & "TopSurfaceMaterial", CInt(.TopSurfaceMaterial), filename)
                    cmm.INI_Write("Case", K & "LeftLegMaterial", CInt(.LeftLegMaterial), filename)
                    cmm.INI_Write("Case", K & "RightLegMaterial", CInt(.RightLegMaterial), filename)
                    ' Always written, even when it was never set. OpenPty converts it only when
                    ' the key is present.
                    cmm.INI_Write("Case", K & "RightLegMaterialsaved", CInt(.RightLegMaterialSaved), filename)
                    cmm.INI_Write("Case", K & "TopShelf", .TopShelf, filename)
                    ' Only a power or drawer change sets the stored number; SaveSIF reads it.
                    .HorizontalTypePartnumber = FindPartnumber_HorizontalType(J)
                End If
            End With
        Next J

        ' Only the section for the current pattern type is written, matching OpenPty, which reads
        ' Shelves only for Workwall and Drawer only for FileEnclosure.
        If PT = clsPatterns.PatternTypes.Workwall Then
            ' ShelfCount is written even when zero. OpenPty reads no shelf slots when it is zero,
            ' so placed shelves with a zero count would not reload.
            cmm.INI_Write("Shelves", "ShelfCount", ShelfCount, filename)
            For J = 0 To 39
                With _Shelf(J)
                    If .Placed Then
                        K = "Shelves_" & J & "_"
                        cmm.INI_Write("Shelves", K & "Placed", "TRUE", filename)
                        cmm.INI_Write("Shelves", K & "Type", CInt(.ShelfType), filename)
                        cmm.INI_Write("Shelves", K & "Height", Workwall.ConverteShelfHeightToString(.ShelfHeight), filename)
                        cmm.INI_Write("Shelves", K & "WorkSurfaceHeight", .WorkSurfaceHeight, filename)
                        cmm.INI_Write("Shelves", K & "TopLocation", .TopLocation, filename)
                        cmm.INI_Write("Shelves", K & "Option", Workwall.ConverteShelfOptionTostring(.ShelfOption), filename)
                        cmm.INI_Write("Shelves", K & "Backer", Workwall.ConverteShelfBackerToString(.ShelfBacker), filename)
                        cmm.INI_Write("Shelves", K & "ShelfDoor", Workwall.ConverteShelfDoorToString(.ShelfDoor), filename)
                        cmm.INI_Write("Shelves", K & "suspendedShelfLevel", .Level, filename)
                        cmm.INI_Write("Shelves", K & "doorSets", CInt(.DoorSets), filename)
                        cmm.INI_Write("Shelves", K & "doorLock", .DoorLock, filename)
                        cmm.INI_Write("Shelves", K & "BaseCaseIndex", .BaseCaseIndex, filename)
                        cmm.INI_Write("Shelves", K & "Side", .Side, filename)
                    End If
                End With
            Next J
        ElseIf PT = clsPatterns.PatternTypes.FileEnclosure Then
            ' The key begins with an underscore, exactly as OpenPty reads it.
            cmm.INI_Write("Drawer", "_DrawerCount", DrawerCount, filename)
            For J = 0 To 19
                With _Drawer(J)
                    If .Placed Then
                        K = "Drawer_" & J & "_"
                        cmm.INI_Write("Drawer", K & "Placed", "TRUE", filename)
                        cmm.INI_Write("Drawer", K & "Height", Patterns.ConverteCaseHeightToString(.DrawerHeight), filename)
                        cmm.INI_Write("Drawer", K & "Width", Patterns.ConverteCaseWidthToString(.DrawerWidth), filename)
                        cmm.INI_Write("Drawer", K & "BaseCaseIndex", .BaseCaseIndex, filename)
                        cmm.INI_Write("Drawer", K & "Front", FileEnclosure.ConverteFrontToString(.Front), filename)
                        cmm.INI_Write("Drawer", K & "Pull", FileEnclosure.ConvertePullToString(.Pull), filename)
                        cmm.INI_Write("Drawer", K & "Side", .Side, filename)
                        cmm.INI_Write("Drawer", K & "Fliped", .Fliped, filename)
                    End If
                End With
            Next J
        End If

        ' The .sif file is written only when SIFFILes_Dir is set. True is returned either way,
        ' after Changed is cleared and the form caption is updated to the new type name.
        If SIFFILes_Dir <> "" Then SaveSIF(SIFFILes_Dir & "\" & TypeName & ".sif")
        Changed = False
        Text = GetFormText(TypeName)
        Return True
    End Function

    ''' <summary>
    ''' A placed slot adds the number its width string converts to, plus one vertical thickness. The
    ''' first slot adds two thicknesses, covering both of its ends.
    ''' </summary>
    Private Function FindTotalRunWidth() As Integer
        '*******************************************************************
        '
        'Description: this function calculates the total werkwall case width
        'right most case of the run may not be the same casetype as the
        'pervious case
        '*******************************************************************
        '
        'Parameter List:
        '  Parameter     I/O   Description
        '    none
        '
        '*******************************************************************

        Dim caselength As Integer
        Dim HPNewWidth As Short

        ' Only slots 0 to CaseCount - 1 are summed. With no cases the result is zero.
        If CaseCount > 0 Then
            For HPNewWidth = 0 To CaseCount - 1
                If _FileCase(HPNewWidth).Placed Then
                    If HPNewWidth = 0 Then
                        ' For example, with verticalthickness 1 and two placed cases whose width
                        ' strings convert to 36 and 48, the total is (2 + 36) + (1 + 48) = 87.
                        caselength = caselength + (verticalthickness * 2 + CInt(Patterns.ConverteCaseWidthToString(_FileCase(HPNewWidth).CaseWidth)))
                    Else
                        caselength = caselength + (verticalthickness + CInt(Patterns.ConverteCaseWidthToString(_FileCase(HPNewWidth).CaseWidth)))
                    End If
                End If
            Next
        End If

        ' The width strings must convert to whole numbers, because CInt on a non-numeric string
        ' throws.
        FindTotalRunWidth = caselength

    End Function
End Class
