' Saves a panel type built in this form, and collects the facts the file writers need from the
' shared tile array cTile and the panel record cPanel(0). SaveFiles is the entry point. It checks
' the type, name and project path, then runs CheckIfPanelComplete. It writes the .pty file through
' Save_PTY and, only for a complete panel, the SIF, MSB and bitmap files, then adds and selects
' the file in lstTypesList. The other helpers scan the placed tiles to set form-level state:
' opposite-side letters and power flags, inside and outside pads per level, and ported sides. They
' also validate a width, count 2D and 3D components, and print component sections with PrintLine
' to file number 1, which the caller must already have open.
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the shared fields PadOppositeIndex_Type, OppositeSide_Power, OppositeSide_PowerNumber
    ''' and OppositeSide_PowerComm from the type of the tile at PadOppositeIndex. An index of 100
    ''' returns before cTile is read, and a tile type with no case below also leaves all four fields
    ''' as they were, so callers may see values from an earlier call.
    ''' </summary>
    Private Sub FindOppositeIndexLetter(ByVal PadOppositeIndex As Integer)

        If PadOppositeIndex = 100 Then Exit Sub
        Select Case cTile(PadOppositeIndex).Type

            ' None_PT gives "_" with empty number and comm strings, while the back types further
            ' down also give "_" but with "N"; code comparing these fields can tell the two apart.
            Case HWPAD.TileTypes.None_PT
                '"None",  NOPANEL
                PadOppositeIndex_Type = "_"
                OppositeSide_Power = False : OppositeSide_PowerNumber = "" : OppositeSide_PowerComm = ""

            Case HWPAD.TileTypes.Acoustic : PadOppositeIndex_Type = "A"
                OppositeSide_Power = False : OppositeSide_PowerNumber = "N" : OppositeSide_PowerComm = "N"
            Case HWPAD.TileTypes.Fabric : PadOppositeIndex_Type = "F"
                OppositeSide_Power = False : OppositeSide_PowerNumber = "N" : OppositeSide_PowerComm = "N"
            Case HWPAD.TileTypes.Glazed_Back_DblClr, HWPAD.TileTypes.Glazed_Back_SnglClr : PadOppositeIndex_Type = "_"
                OppositeSide_Power = False : OppositeSide_PowerNumber = "N" : OppositeSide_PowerComm = "N"
            Case HWPAD.TileTypes.Glazed_DblClear, HWPAD.TileTypes.Glazed_SnglClear : PadOppositeIndex_Type = "G"
                OppositeSide_Power = False : OppositeSide_PowerNumber = "N" : OppositeSide_PowerComm = "N"
            Case HWPAD.TileTypes.Markerboard : PadOppositeIndex_Type = "M"
                OppositeSide_Power = False : OppositeSide_PowerNumber = "N" : OppositeSide_PowerComm = "N"
            Case HWPAD.TileTypes.Open_PT_Back : PadOppositeIndex_Type = "_"
                OppositeSide_Power = False : OppositeSide_PowerNumber = "N" : OppositeSide_PowerComm = "N"
            Case HWPAD.TileTypes.Open_PT : PadOppositeIndex_Type = "O"
                OppositeSide_Power = False : OppositeSide_PowerNumber = "N" : OppositeSide_PowerComm = "N"
            Case HWPAD.TileTypes.Painted : PadOppositeIndex_Type = "P"
                OppositeSide_Power = False : OppositeSide_PowerNumber = "N" : OppositeSide_PowerComm = "N"

            ' This is the same set of tile types that Component2D counts as extra symbols. It is
            ' the only case that sets OppositeSide_Power to True, and it leaves the letter and
            ' both strings empty.
            Case HWPAD.TileTypes.Off_Mdl_Acoustic, HWPAD.TileTypes.Off_Mdl_Fabric, _
                HWPAD.TileTypes.Off_Mdl_Painted, HWPAD.TileTypes.Off_Mdl_Translucent, _
                HWPAD.TileTypes.Off_Mdl_Perforated, HWPAD.TileTypes.Off_Mdl_Wood, _
                HWPAD.TileTypes.Technolegy_Fab, HWPAD.TileTypes.Technolegy_Slat
                PadOppositeIndex_Type = ""
                OppositeSide_Power = True
                OppositeSide_PowerNumber = ""
                OppositeSide_PowerComm = ""

            Case HWPAD.TileTypes.Wood, HWPAD.TileTypes.Wood_Sets : PadOppositeIndex_Type = "W"
                OppositeSide_Power = False : OppositeSide_PowerNumber = "N" : OppositeSide_PowerComm = "N"

            Case HWPAD.TileTypes.Perforated : PadOppositeIndex_Type = "H"
                OppositeSide_Power = False : OppositeSide_PowerNumber = "N" : OppositeSide_PowerComm = "N"
            Case HWPAD.TileTypes.Slat : PadOppositeIndex_Type = "Y"
                OppositeSide_Power = False : OppositeSide_PowerNumber = "N" : OppositeSide_PowerComm = "N"
            Case HWPAD.TileTypes.Fabric_Hard : PadOppositeIndex_Type = "Z"
                OppositeSide_Power = False : OppositeSide_PowerNumber = "N" : OppositeSide_PowerComm = "N"
            Case HWPAD.TileTypes.Translucent : PadOppositeIndex_Type = "X"
                OppositeSide_Power = False : OppositeSide_PowerNumber = "N" : OppositeSide_PowerComm = "N"
            Case HWPAD.TileTypes.Scrim : PadOppositeIndex_Type = "K"
                OppositeSide_Power = False : OppositeSide_PowerNumber = "N" : OppositeSide_PowerComm = "N"
            Case HWPAD.TileTypes.Special : PadOppositeIndex_Type = "C"
                OppositeSide_Power = False : OppositeSide_PowerNumber = "N" : OppositeSide_PowerComm = "N"
            Case HWPAD.TileTypes.Monolithic_Removable
                PadOppositeIndex_Type = "R"
                OppositeSide_Power = False : OppositeSide_PowerNumber = "N" : OppositeSide_PowerComm = "N"
        End Select
    End Sub
    ''' <summary>
    ''' Compares the height units supplied by placed tiles against the height from the three stack
    ''' indicator labels. Example: labels 2, 3 and 1 give (2+3+1)*2 = 12, or 14 for a PT_Super
    ''' panel. Tiles summing to 12 then fail a super panel but pass any other type. CInt throws if a
    ''' label does not hold a number.
    ''' </summary>
    Private Function CheckIfPanelComplete() As Boolean
        'check if the whole panel is made up of tiles, if not then this panel is incomplete!
        Dim x As Integer
        Dim c As Integer
        Dim ExpectedHeight As Integer = CInt(lblStackOn_Indicator(0).Text) + CInt(lblStackOn_Indicator(1).Text) + CInt(lblStackOn_Indicator(2).Text)
        ExpectedHeight = ExpectedHeight * 2
        If cPanel(0).Type = cHWPanel.PanelTypes.PT_Super Then ExpectedHeight = ExpectedHeight + 2
        ' With an expected height of zero the tile scan is skipped, c stays 0, and 0 < 0 is false,
        ' so the panel is reported complete.
        If ExpectedHeight <> 0 Then
            For x = 0 To Idx_Tile14
                With cTile(x)
                    If .Placed Then
                        ' Tall tiles cover several units: a 32in markerboard counts 2.
                        ' Monolithic_Removable and Wood_Sets count 3, 4 or 5 by height pair. Those
                        ' two types at any other height add nothing.
                        If .Type = HWPAD.TileTypes.Markerboard And .TileHeight = HWPAD.TileHeights.height_32in Then
                            c = c + 2
                        ElseIf .Type = HWPAD.TileTypes.Monolithic_Removable Or .Type = HWPAD.TileTypes.Wood_Sets Then
                            If .TileHeight = HWPAD.TileHeights.height_42in Or .TileHeight = HWPAD.TileHeights.height_48in Then
                                c = c + 3
                            ElseIf .TileHeight = HWPAD.TileHeights.height_58in Or .TileHeight = HWPAD.TileHeights.height_64in Then
                                c = c + 4
                            ElseIf .TileHeight = HWPAD.TileHeights.height_74in Or .TileHeight = HWPAD.TileHeights.height_80in Then
                                c = c + 5
                            End If

                        Else
                            ' Every other placed tile is counted through Increase1, the same
                            ' helper the component counters use to step their totals.
                            Increase1(c)
                        End If
                    End If
                End With
            Next x
        End If
        If c < ExpectedHeight Then
            CheckIfPanelComplete = False
        Else
            CheckIfPanelComplete = True
        End If

    End Function
    ''' <summary>
    ''' Returns True only when the .pty file was saved. Each early exit happens before the wait
    ''' cursor is set, so nothing needs restoring on those paths.
    ''' </summary>
    Private Function SaveFiles() As Boolean


        If cPanel(0).Type = cHWPanel.PanelTypes.PT_None Then
            MsgBox("There is currently no type to save.", MsgBoxStyle.Information, "Save File")
            SaveFiles = False
            Exit Function
        End If
        If strPanelTypeName = "" Then
            MsgBox("Panel Type name cannot be empty.", MsgBoxStyle.Information, "  Invalid Panel Type Name")
            ' After the empty-name message, a numeric total height is offered as the name in
            ' cboTypes, but the save still stops here.
            If IsNumeric(lblTotalHeight.Text) Then
                cboTypes.Text = lblTotalHeight.Text
            End If
            SaveFiles = False
            Exit Function
        End If
        If strTheProjectPath = "" Then
            MsgBox("There is currently no project path set." & vbCr & _
                   "Save files are saved to the project directory, so can not continue.", _
                   MsgBoxStyle.Exclamation, "  No Project Path Specified - Can Not Save")
            SaveFiles = False
            Exit Function
        End If

        ' The name is normalised before any path is built, so the .pty, .msb and bitmap file names
        ' and the list entry all use the validated form.
        strPanelTypeName = PBComm.cValidation.ValidPanelTypeName(strPanelTypeName)
        cboTypes.Text = strPanelTypeName
        Dim CompleteFlag As Boolean
        ' Completeness is decided before Save_PTY runs, and it only controls whether the SIF, MSB
        ' and bitmap outputs are written; the .pty is written either way.
        CompleteFlag = CheckIfPanelComplete()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Wait = True
        If Save_PTY(strTheProjectPath & "\" & strPanelTypeName & ".pty") = True Then
            If CompleteFlag = True Then
                Save_SIF(strTheSIFFiles_Dir) 'save sif file
                Save_MSB(strThe3DSym_Dir & "\" & strPanelTypeName & ".msb")
                SavePanelBMP(strTheSIFFiles_Dir & "\" & strPanelTypeName)
            Else
                MsgBox("You have not yet finished this panel and it is therefore an invalid panel." & vbCr & _
                       " The panel will be saved so that you can load it in the panel builder in the future, but no .SIF file will be created for it, and you will not be able to use it in AutoCAD." & vbCr & vbCr & _
                       "Once you have completed this panel, a .SIF file will be created for it and you'll be able to use it in AutoCAD.", _
                       MsgBoxStyle.Critical, "  Panel Invalid - Not Completed")
            End If
            Dim typeFileName As String
            Dim x As Integer
            Dim PTsListBox As ListBox
            typeFileName = strPanelTypeName & ".pty"
            ' Look for the line in the list.
            PTsListBox = lstTypesList
            With PTsListBox
                ' ListBox.FindString matches the first item that begins with the text, ignoring
                ' case, so any item starting with the file name counts as already present.
                Dim ExistingIndex As Integer = .FindString(typeFileName)
                Dim ItemNumber As Integer
                ' If you did not find it, add it.
                If ExistingIndex < 0 Then .Items.Add(typeFileName)
                ' Clears the current selection before selecting the saved file's entry by a second
                ' FindString lookup.
                For ItemNumber = 0 To lstTypesList.Items.Count - 1
                    If .SelectedIndex = ItemNumber Then
                        .SetSelected(ItemNumber, False)
                    End If
                Next
                ' Select the string.
                .SelectedIndex = .FindString(typeFileName)
            End With
            PTsListBox = Nothing

            ' These state resets run only after a successful .pty save, so a failed save keeps
            ' newType and typeChanged as they were.
            newType = False
            Status_Text_Icon("File Saved", Nothing)
            If typeChanged = True Then typeChanged = False
            SaveFiles = True
            cmm.ReplaceExistingFile = False
            C1DockingTab.SelectedTab = c1dtpPanelTypes
        Else
            Status_Text_Icon("File not saved.", Nothing)
            SaveFiles = False
        End If

        ' Reached on both the saved and not-saved branches, restoring the cursor and clearing
        ' Wait.
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Wait = False

    End Function


    ''' <summary>
    ''' Records, for levels 1 to 7, which tile index is placed inside and outside (PadInside and
    ''' PadOutside), with FoundInside and FoundOutside marking which entries are valid. Only the
    ''' Found flags are reset, so PadInside and PadOutside must be read only where the matching flag
    ''' is True.
    ''' </summary>
    Private Sub FindInsideOutsidePads()
        Dim PadIndex As Integer
        For PadIndex = 1 To 7
            FoundInside(PadIndex) = False
            FoundOutside(PadIndex) = False
        Next
        ' If two placed tiles share a side and level, the higher index wins because it is written
        ' last. Levels outside 1 to 7 are ignored.
        For PadIndex = 0 To Idx_Tile14
            With cTile(PadIndex)

                If .Placed Then
                    If .PanelLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                        If .Level = 1 Then
                            PadInside(1) = PadIndex : FoundInside(1) = True
                        ElseIf .Level = 2 Then
                            PadInside(2) = PadIndex : FoundInside(2) = True
                        ElseIf .Level = 3 Then
                            PadInside(3) = PadIndex : FoundInside(3) = True
                        ElseIf .Level = 4 Then
                            PadInside(4) = PadIndex : FoundInside(4) = True
                        ElseIf .Level = 5 Then
                            PadInside(5) = PadIndex : FoundInside(5) = True
                        ElseIf .Level = 6 Then
                            PadInside(6) = PadIndex : FoundInside(6) = True
                        ElseIf .Level = 7 Then
                            PadInside(7) = PadIndex : FoundInside(7) = True
                        End If
                    ElseIf .PanelLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                        If .Level = 1 Then
                            PadOutside(1) = PadIndex : FoundOutside(1) = True
                        ElseIf .Level = 2 Then
                            PadOutside(2) = PadIndex : FoundOutside(2) = True
                        ElseIf .Level = 3 Then
                            PadOutside(3) = PadIndex : FoundOutside(3) = True
                        ElseIf .Level = 4 Then
                            PadOutside(4) = PadIndex : FoundOutside(4) = True
                        ElseIf .Level = 5 Then
                            PadOutside(5) = PadIndex : FoundOutside(5) = True
                        ElseIf .Level = 6 Then
                            PadOutside(6) = PadIndex : FoundOutside(6) = True
                        ElseIf .Level = 7 Then
                            PadOutside(7) = PadIndex : FoundOutside(7) = True
                        End If
                    End If
                End If
            End With
        Next PadIndex
        ' Lets the form process pending window messages before the caller continues.
        System.Windows.Forms.Application.DoEvents()

    End Sub
    Private Function FindFileName(ByVal FileName As String) As String

        Dim FileNamelenFullPath As Integer
        ' Takes the later of the two separator positions. Example: "dir\b.pty" gives 4, and Mid
        ' from position 5 returns the text after the separator.
        FileNamelenFullPath = Math.Max(InStrRev(FileName, "\"), InStrRev(FileName, IO.Path.DirectorySeparatorChar))
        ' If there is no "\" or path separator the function returns Nothing. For example,
        ' "dir\b.pty" gives "b.pty".
        If FileNamelenFullPath > 0 Then
            FindFileName = Mid(FileName, FileNamelenFullPath + 1)
        End If
    End Function
    ''' <summary>
    ''' Applies three groups of width rules in order: power base type and raceway cover, then panel
    ''' type, then each placed tile. The first rule that rejects the width returns False. Power
    ''' types with no case here add no restriction. Example: PW_3CirCuitNRC with
    ''' NRC_PowerSingleGangTwo rejects widths 18, 24 and 30 but accepts 36.
    ''' </summary>
    Private Function WidthOK(ByVal Panel_Width As Integer) As Boolean
        Dim padIndex As Integer
        Dim doorfound As Boolean
        Dim glassfound As Boolean

        Select Case cPanel(0).Base_PowerType

            Case cHWPanel.PowerTypes.PW_OpenBase, cHWPanel.PowerTypes.PW_None, cHWPanel.PowerTypes.PW_NonePoweredNYPA
                'OK
                WidthOK = True

            Case cHWPanel.PowerTypes.PW_3Circuit, cHWPanel.PowerTypes.PW_4Circuit22, cHWPanel.PowerTypes.PW_4Circuit31
                If Panel_Width = 18 Then
                    WidthOK = False
                    Exit Function
                End If

            Case cHWPanel.PowerTypes.PW_3CirCuitNRC, cHWPanel.PowerTypes.PW_4Circuit22NRC, cHWPanel.PowerTypes.PW_4Circuit31NRC
                Select Case cPanel(0).Base_RacewayCover
                    Case cHWPanel.NoRaceWayCover.NRC_OrdSep, cHWPanel.NoRaceWayCover.NRC_NonePower
                        WidthOK = True

                    Case cHWPanel.NoRaceWayCover.NRC_PowerIn, cHWPanel.NoRaceWayCover.NRC_PowerOut, _
                        cHWPanel.NoRaceWayCover.NRC_PowerTwo
                        If Panel_Width = 18 Then
                            WidthOK = False
                            Exit Function
                        End If

                    Case cHWPanel.NoRaceWayCover.NRC_PowerSingleGangIn, cHWPanel.NoRaceWayCover.NRC_PowerSingleGangOut, _
                        cHWPanel.NoRaceWayCover.NRC_PowerInfoIn, cHWPanel.NoRaceWayCover.NRC_PowerInfoOut, _
                        cHWPanel.NoRaceWayCover.NRC_PowerInfoTwo
                        If Panel_Width = 18 Or Panel_Width = 24 Then
                            WidthOK = False
                            Exit Function
                        End If

                    Case cHWPanel.NoRaceWayCover.NRC_PowerSingleGangTwo
                        If Panel_Width = 18 Or Panel_Width = 24 Or Panel_Width = 30 Then
                            WidthOK = False
                            Exit Function
                        End If
                End Select

        End Select
        ' A glass panel accepts only width 24 and a door only 36 or 42, whatever the power rules
        ' allowed above.
        With cPanel(0)
            If .Type = cHWPanel.PanelTypes.PT_GlassPanel Then
                If Panel_Width <> 24 Then
                    WidthOK = False
                    Exit Function
                End If
                glassfound = True
            End If
            If .Type = cHWPanel.PanelTypes.PT_Door Then
                If Panel_Width <> 36 And Panel_Width <> 42 Then
                    WidthOK = False
                    Exit Function
                End If
                doorfound = True
            End If

        End With
        ' Tile rules only forbid widths: Monolithic_Removable rejects 18, the Technolegy types
        ' reject 18 and 24, and the listed fabric, off-module and slat types reject 18.
        For padIndex = 0 To Idx_Tile14
            With cTile(padIndex)
                If .Placed = True Then
                    Select Case .Type
                        Case HWPAD.TileTypes.Monolithic_Removable
                            If Panel_Width = 18 Then WidthOK = False : Exit Function

                        Case HWPAD.TileTypes.Technolegy_Fab, HWPAD.TileTypes.Technolegy_Slat
                            If Panel_Width = 18 Or Panel_Width = 24 Then WidthOK = False : Exit Function

                        Case HWPAD.TileTypes.Fabric_Hard, HWPAD.TileTypes.Translucent, HWPAD.TileTypes.Perforated, _
                            HWPAD.TileTypes.Scrim, HWPAD.TileTypes.Off_Mdl_Fabric, HWPAD.TileTypes.Off_Mdl_Acoustic, _
                            HWPAD.TileTypes.Off_Mdl_Painted, HWPAD.TileTypes.Off_Mdl_Wood, _
                            HWPAD.TileTypes.Off_Mdl_Translucent, HWPAD.TileTypes.Off_Mdl_Perforated, _
                            HWPAD.TileTypes.Slat
                            If Panel_Width = 18 Then WidthOK = False : Exit Function
                    End Select
                End If

            End With
        Next padIndex
        ' Set only after every check has passed, so the early exits are the only paths that return
        ' False.
        WidthOK = True

    End Function
    ''' <summary>
    ''' Puts every ported and found flag back to False. FindPortedSide depends on this because it
    ''' only ever sets flags to True.
    ''' </summary>
    Private Sub ClearPortedside()

        PortedInside = False : Portedoutside = False
        Outside_FoundCob = False : Outside_FoundPow = False : Outside_FoundComm = False
        Inside_FoundComm = False : Inside_FoundPow = False : Inside_FoundCob = False

    End Sub
    ''' <summary>
    ''' Marks a side as ported, with its Cob flag set, when a placed Technolegy_Fab tile sits on
    ''' that side. The Pow and Comm flags are never set here, so after this call they always read
    ''' False.
    ''' </summary>
    Private Sub FindPortedSide()
        Dim PadCount As Integer
        ClearPortedside()
        For PadCount = 0 To Idx_Tile14
            If cTile(PadCount).Placed Then
                If cTile(PadCount).Type = HWPAD.TileTypes.Technolegy_Fab Then
                    If cTile(PadCount).PanelLocation = DragButton.PBDragButton.PanelLocations.Outside Then
                        Portedoutside = True
                        Outside_FoundCob = True

                    ElseIf cTile(PadCount).PanelLocation = DragButton.PBDragButton.PanelLocations.Inside Then
                        PortedInside = True
                        Inside_FoundCob = True
                    End If

                End If
            End If

        Next
    End Sub
    ''' <summary>
    ''' Counts 2D symbols: one for the base panel, one per visible Outsidepanel 1 to 5 on a topper
    ''' or canopy, and one per placed off-module or Technolegy tile. Example: a canopy with two
    ''' visible outside panels and one Technolegy_Fab tile gives 1+2+1 = 4.
    ''' </summary>
    Private Function Component2D() As Integer
        Dim c, x As Integer
        c = 1 ' there should be atleast a symbol for the base panel.
        For x = 1 To 5
            If Outsidepanel(x).Visible = True AndAlso (cPanel(0).Type = cHWPanel.PanelTypes.PT_Topper Or cPanel(0).Type = cHWPanel.PanelTypes.PT_Canopy) Then
                Increase1(c)

            End If
        Next x
        For x = 0 To Idx_Tile14
            With cTile(x)
                If .Placed Then
                    Select Case .Type
                        Case HWPAD.TileTypes.Off_Mdl_Acoustic, HWPAD.TileTypes.Off_Mdl_Fabric, _
                    HWPAD.TileTypes.Off_Mdl_Painted, HWPAD.TileTypes.Off_Mdl_Translucent, _
                    HWPAD.TileTypes.Off_Mdl_Perforated, HWPAD.TileTypes.Off_Mdl_Wood, _
                    HWPAD.TileTypes.Technolegy_Fab, HWPAD.TileTypes.Technolegy_Slat
                            Increase1(c)
                    End Select
                End If
            End With
        Next x
        Component2D = c

    End Function

    ''' <summary>
    ''' Counts 3D components. It starts from a per-type base: door 1, glass 2, monolithic 3, super
    ''' 1, any other type 0. It then adds visible outside panels on a topper or canopy, each placed
    ''' tile except the back and None_PT types, and one more when TopCap is not "N". Example: a
    ''' glass panel with three front tiles and three glazed back tiles and TopCap "N" gives 2+3 = 5.
    ''' </summary>
    Private Function Component3D() As Integer
        Dim c, x As Integer
        If cPanel(0).Type = cHWPanel.PanelTypes.PT_Door Then c = 1
        If cPanel(0).Type = cHWPanel.PanelTypes.PT_GlassPanel Then c = 2
        If cPanel(0).Type = cHWPanel.PanelTypes.PT_Monolithic Then c = 3
        If cPanel(0).Type = cHWPanel.PanelTypes.PT_Super Then c = 1

        For x = 1 To 5
            If Outsidepanel(x).Visible = True AndAlso (cPanel(0).Type = cHWPanel.PanelTypes.PT_Topper Or cPanel(0).Type = cHWPanel.PanelTypes.PT_Canopy) Then
                Increase1(c)
            End If
        Next x
        For x = 0 To Idx_Tile14
            With cTile(x)
                If .Placed Then
                    If .Type <> HWPAD.TileTypes.Glazed_Back_SnglClr And .Type <> HWPAD.TileTypes.Glazed_Back_DblClr And .Type <> HWPAD.TileTypes.Open_PT_Back And .Type <> HWPAD.TileTypes.None_PT Then

                        Increase1(c)
                    End If
                End If

            End With
        Next x
        If cPanel(0).TopCap <> "N" Then Increase1(c)
        Component3D = c

    End Function
    ''' <summary>
    ''' Writes the insertion, rotation and EX lines for a 2D component to file number 1.
    ''' </summary>
    Private Sub Component2D_Codes2()
        ' the order of these codes has to be maintained exactly as is in the XLS form.
        PrintLine(1, "IP=0,0,0")
        PrintLine(1, "RT=0")
        PrintLine(1, "EX=1")

    End Sub
    ''' <summary>
    ''' Starts a 2D component section. The blank line separates it from the previous section, and
    ''' the header joins the symbol and component numbers, for example [Comp_3_2].
    ''' </summary>
    Private Sub Component2D_Codes(ByVal symCount As Integer, ByVal ComCount As Integer, ByVal thisSymbol As String)
        PrintLine(1, "")
        PrintLine(1, "[Comp_" & CStr(symCount) & "_" & CStr(ComCount) & "]")
        PrintLine(1, "CT=" & thisSymbol & " Panel")
    End Sub
    ''' <summary>
    ''' Starts a 3D component section with the same header form as the 2D writer, but without a CT
    ''' line; the caller writes the lines that follow.
    ''' </summary>
    Private Sub Component3D_Codes1(ByVal symCount As Integer, ByVal thisComponent As Integer)

        PrintLine(1, "")
        PrintLine(1, "[Comp_" & CStr(symCount) & "_" & CStr(thisComponent) & "]")
    End Sub
    ''' <summary>
    ''' Writes the 3D component's insertion point at half the width and half the depth. The "/"
    ''' operator divides as a floating-point value, so an odd width such as 25 prints 12.5,
    ''' formatted by CStr for the current culture.
    ''' </summary>
    Private Sub Component3D_Codes2(ByVal iWidth As Integer, ByVal Depth As Integer, ByVal Z As Integer, ByVal RT As Integer)

        PrintLine(1, "IP=" & CStr((iWidth / 2)) & "," & CStr((Depth / 2)) & "," & CStr(Z))
        PrintLine(1, "RT=" & CStr(RT))
        PrintLine(1, "EX=0")

    End Sub
    ''' <summary>
    ''' Writes a complete raceway component body, centred like Component3D_Codes2 but at Z 0, with
    ''' its symbol name from SymbolName3D_Raceway.
    ''' </summary>
    Private Sub RaceWay3D_Codes(ByVal thisSymbol As String, ByVal iWidth As Integer, ByVal Depth As Integer)

        PrintLine(1, "CT=" & thisSymbol & " RaceWay")
        PrintLine(1, "LC=HW3RACEWAY-008")
        PrintLine(1, "SN=" & SymbolName3D_Raceway(iWidth))
        PrintLine(1, "IP=" & CStr(iWidth / 2) & "," & CStr(Depth / 2) & ",0")
        PrintLine(1, "RT=0")
        PrintLine(1, "EX=0")

    End Sub
    ''' <summary>
    ''' Builds the raceway symbol name as "-00", then the width, then a suffix chosen by power base
    ''' type, and for the NRC types by raceway cover. Example: width 24 with PW_3Circuit gives
    ''' "-0024BP3". A power type or cover with no case leaves sname unassigned, so Nothing is
    ''' returned.
    ''' </summary>
    Public Function SymbolName3D_Raceway(ByVal RacewayWidth As Integer) As String

        Dim sname, RacewayWidth_String As String

        RacewayWidth_String = "-00" & CStr(RacewayWidth)

        Select Case cPanel(0).Base_PowerType
            Case cHWPanel.PowerTypes.PW_OpenBase

                sname = RacewayWidth_String & "BO3"

            Case cHWPanel.PowerTypes.PW_None

                sname = RacewayWidth_String & "BN3"


            Case cHWPanel.PowerTypes.PW_NonePoweredNYPA

                sname = RacewayWidth_String & "BM3"

            Case cHWPanel.PowerTypes.PW_3Circuit, cHWPanel.PowerTypes.PW_4Circuit22 _
                , cHWPanel.PowerTypes.PW_4Circuit31, cHWPanel.PowerTypes.PW_Hardwire
                sname = RacewayWidth_String & "BP3"

            Case cHWPanel.PowerTypes.PW_3CircuitNYC, cHWPanel.PowerTypes.PW_4Circuit22NYC _
                , cHWPanel.PowerTypes.PW_4Circuit31NYC, cHWPanel.PowerTypes.PW_3CircuitNYPA _
                , cHWPanel.PowerTypes.PW_4Circuit22NYPA, cHWPanel.PowerTypes.PW_4Circuit31NYPA

                sname = RacewayWidth_String & "BP3"

            Case cHWPanel.PowerTypes.PW_3CirCuitNRC, cHWPanel.PowerTypes.PW_4Circuit22NRC _
                                                   , cHWPanel.PowerTypes.PW_4Circuit31NRC
                Select Case cPanel(0).Base_RacewayCover
                    Case cHWPanel.NoRaceWayCover.NRC_OrdSep, cHWPanel.NoRaceWayCover.NRC_NonePower
                        sname = RacewayWidth_String & "BN3"

                    Case cHWPanel.NoRaceWayCover.NRC_PowerIn
                        sname = RacewayWidth_String & "B13"

                    Case cHWPanel.NoRaceWayCover.NRC_PowerOut
                        sname = RacewayWidth_String & "B23"

                    Case cHWPanel.NoRaceWayCover.NRC_PowerTwo
                        sname = RacewayWidth_String & "BP3"

                    Case cHWPanel.NoRaceWayCover.NRC_PowerSingleGangIn
                        sname = RacewayWidth_String & "B33"

                    Case cHWPanel.NoRaceWayCover.NRC_PowerSingleGangOut
                        sname = RacewayWidth_String & "B43"

                    Case cHWPanel.NoRaceWayCover.NRC_PowerSingleGangTwo
                        sname = RacewayWidth_String & "B53"

                    Case cHWPanel.NoRaceWayCover.NRC_PowerInfoIn
                        sname = RacewayWidth_String & "B63"

                    Case cHWPanel.NoRaceWayCover.NRC_PowerInfoOut
                        sname = RacewayWidth_String & "B73"

                    Case cHWPanel.NoRaceWayCover.NRC_PowerInfoTwo
                        sname = RacewayWidth_String & "B83"
                End Select
        End Select
        Return sname

    End Function
    ''' <summary>
    ''' Returns the fixed layer name used for the base panel in 2D output.
    ''' </summary>
    Private Function LayerColor2D_BasePanel() As String
        LayerColor2D_BasePanel = "Panels_201-001"

    End Function
    ''' <summary>
    ''' Returns the fixed layer name used for ported pads in 2D output.
    ''' </summary>
    Private Function LayerColor2D_PortedPad() As String

        LayerColor2D_PortedPad = "ELECT_215-005"
    End Function
End Class
