' Loads an older ProjectPanel save file, read as INI sections through cmm.INI_Read, into the
' form's panel stack (cPanel), its pad tiles (cTile) and its structural crossbars. Load_Old_Pty
' first rebuilds the base panel in cPanel(0). It then works out how many 16-inch stack-on levels
' the stored stack height implies and fills cPanel(1..) with stack-ons, toppers or a canopy,
' adding each one through AddStackOn. Power, part numbers, tiles and crossbars follow.
' ConverteOldPadHeightToTileHeight maps the old file's numeric pad heights to tile height values.
Imports PBComm
Imports DragButton
Imports LORRARIO.cHWPanel

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Saved and Open Old File"


    ''' <summary>
    ''' Returns True when the whole file is applied. Any exception while reading or converting a
    ''' value is caught at the bottom, shown to the user, and makes it return False; changes already
    ''' made to cPanel, cTile and the form flags are not undone.
    ''' </summary>
    Private Function Load_Old_Pty(ByVal LoadPath As String) As Boolean
        Try
            'Loading up an old file
            Dim barIndex As Integer
            Dim PanelType As String
            Dim tileName As String
            Dim i As Integer
            Dim PanelName As String
            Dim TilePartNumber As String
            Dim Typ As HWPAD.TileTypes
            Dim strNextPartNumber As String
            Dim MHeight As Integer
            Dim lineHeight As Integer
            Dim tHeight As Integer
            Dim tHeightRemander As Integer
            Dim strLineHeight As String
            Dim CanopyPostion As cHWPanel.CanopyLocation
            Dim Topper As cHWPanel.AttachTopperType
            Dim TopperTypeName As String
            Dim CanopySide As String
            Dim level As Integer

            ' The name entry works as a signature, and only this exact value is accepted. Anything
            ' else, including a missing entry, stops the load before any form state is touched.
            PanelName = cmm.INI_Read("PanelBuilder Info", "Name", LoadPath, "")

            If PanelName <> "New ProjectPanelHW" Then
                MsgBox("The file you are trying to load is not a valid " & _
                "ProjectPanel for PREMISE (Enhanced) save file.  Can not load file." & vbCr & vbCr & _
                "Click OK to continue.", MsgBoxStyle.Exclamation, "  Invalid File Type")
                Return False
            End If

            ' The value from section "SIF Tag 5" is stored in strsifTag3.
            strsifTag3 = cmm.INI_Read("SIF Tag 5", "Tag 5", LoadPath, "")

            ' The panel kind is chosen in priority order: Super, then Door, then Glazed, then
            ' Monolithic. Each flag string is converted implicitly to Boolean, so a value that
            ' does not convert (an empty entry, for example) throws and the load fails through the
            ' Catch.
            PanelType = cmm.INI_Read("Panels", "Super Panel", LoadPath, "")
            If PanelType Then
                cPanel(0).Type = PanelTypes.PT_Super
            ElseIf cmm.INI_Read("Panel Info", "Door", LoadPath, "") Then
                cPanel(0).Type = PanelTypes.PT_Door
                ' The stored values are compared with the upper-case literals ("RIGHT", "KNOB",
                ' "LAMINATE"), so the match is case-sensitive against those spellings. Any other
                ' value falls through to the L, A or W setting.
                If cmm.INI_Read("Panel Info", "Door Swing", LoadPath, "") = UCase("Right") Then
                    cPanel(0).DoorSwing = DoorPanelSwing.R
                Else
                    cPanel(0).DoorSwing = DoorPanelSwing.L
                End If
                If cmm.INI_Read("Panel Info", "Door Handle", LoadPath, "") = UCase("Knob") Then
                    cPanel(0).DoorHandle = DoorPanelHandle.K
                Else
                    cPanel(0).DoorHandle = DoorPanelHandle.A
                End If
                If cmm.INI_Read("Panel Info", "Door Surface", LoadPath, "") = UCase("Laminate") Then
                    cPanel(0).DoorSurface = DoorPanelSurface.L
                Else
                    cPanel(0).DoorSurface = DoorPanelSurface.W
                End If
            ElseIf cmm.INI_Read("Panel Info", "Glazed", LoadPath, "") Then
                cPanel(0).Type = PanelTypes.PT_GlassPanel
            Else
                cPanel(0).Type = PanelTypes.PT_Monolithic
            End If

            ' One OLE color value from the file sets the base color, and the inside and outside
            ' colors copy it.
            cPanel(0).PanelColor = ColorTranslator.FromOle(CInt(cmm.INI_Read("Panels", "Inside Base Panel Color", LoadPath, "")))
            cPanel(0).OutsidePanel_Color = cPanel(0).PanelColor
            cPanel(0).InsidePanel_Color = cPanel(0).PanelColor
            ' The height must be set before SetPanelFrameHeights, which is passed the new height
            ' for level 0.
            cPanel(0).pHeight = ConvertPanelHeight_STR_PH(cmm.INI_Read("Panels", "Base Panel Height", LoadPath, ""))
            SetPanelFrameHeights(0, cPanel(0).pHeight, False)

            ' Only indexes 2, 3 and 4 set anything: FTC, topper and canopy. A false or non-True
            ' entry leaves the flag at whatever value it already had. Entries 0 and 1 are read but
            ' have no effect.
            For i = 0 To 4
                PanelType = cmm.INI_Read("Panels", "Panel_" & CStr(i) & "_Visible", LoadPath, "")
                If PanelType Then
                    'outside panels
                    If i = 2 Then
                        boolFTCAdded = True
                    ElseIf i = 3 Then
                        boolTopperAdded = True
                    ElseIf i = 4 Then
                        boolCanopyAdded = True
                    End If
                End If
            Next

            ' This flag only matters below when there is neither a canopy nor a topper.
            bool10InchAdded = CBool(cmm.INI_Read("Panels", "10 Inch Mark Visible", LoadPath, ""))

            'now read in the stuff that was "lost" bc of the way
            'the program worked before
            strLineHeight = cmm.INI_Read("Panels", "Stack Panel Height", LoadPath, "")
            ' The old file stores the total stack height, and each old stack line counted as 16. A
            ' "0" entry means no stack-ons at all.
            If strLineHeight <> "0" Then
                lineHeight = 16                ' this was line height - as of now the old way

                tHeight = CInt(strLineHeight)
                tHeightRemander = CInt(strLineHeight) Mod 16
                If tHeightRemander = 8 Then
                End If
                ' The level count is the stored height divided by 16, rounded by CInt, which
                ' rounds halves to even. For example, "48" gives 3 levels, "40" (2.5) gives 2, and
                ' "56" (3.5) gives 4.
                MHeight = CInt(tHeight / lineHeight)
            Else
                MHeight = 0
            End If


            'now add the panels based on the first two panels
            If MHeight > 0 Then
                'now the topper
                TopperTypeName = cmm.INI_Read("Panel Info", "Attatched Toppers", LoadPath, "")
                ' The topper type is only set for these two names. With any other name, Topper
                ' keeps its default value, even if boolTopperAdded was already set by
                ' Panel_3_Visible.
                If TopperTypeName = "Fabric Scrim" Then
                    boolTopperAdded = True
                    Topper = AttachTopperType.AT_Fabric
                ElseIf TopperTypeName = "Translucent Rigid" Then
                    Topper = AttachTopperType.AT_Translucent
                    boolTopperAdded = True
                End If
                'now the canopy
                CanopySide = cmm.INI_Read("Panel Info", "Canopy", LoadPath, "")
                ' The canopy side is only set for "Inside" or "Outside". A canopy flagged visible
                ' earlier, with another side value, keeps CanopyPostion at its default.
                If CanopySide = "Inside" Then
                    CanopyPostion = CanopyLocation.Inside
                    boolCanopyAdded = True
                ElseIf CanopySide = "Outside" Then
                    CanopyPostion = CanopyLocation.Outside
                    boolCanopyAdded = True
                End If
                ' The highest level is always the finishing piece, and the levels below it are
                ' 16-inch stack-ons. For example, with MHeight = 3, a canopy and a topper, level 1
                ' is a stack-on, level 2 the topper and level 3 the canopy.
                If boolCanopyAdded Then
                    'see if the topper was added
                    If boolTopperAdded = False Then
                        For level = 1 To MHeight
                            If level = MHeight Then
                                cPanel(level).Type = PanelTypes.PT_Canopy
                                cPanel(level).CanopySide = CanopyPostion
                                cPanel(level).pHeight = PanelHeights.PH_16
                            Else
                                cPanel(level).Type = PanelTypes.PT_StackOn
                                cPanel(level).pHeight = PanelHeights.PH_16
                            End If
                        Next
                    Else
                        ' The topper takes the level just under the canopy. When MHeight = 1 only
                        ' the canopy level is assigned and the topper gets no level.
                        For level = 1 To MHeight
                            If level = MHeight Then
                                cPanel(level).Type = PanelTypes.PT_Canopy
                                cPanel(level).CanopySide = CanopyPostion
                                cPanel(level).pHeight = PanelHeights.PH_16
                            ElseIf level = (MHeight - 1) Then
                                cPanel(level).Type = PanelTypes.PT_Topper
                                cPanel(level).Topper = Topper
                                cPanel(level).pHeight = PanelHeights.PH_16
                            Else
                                cPanel(level).Type = PanelTypes.PT_StackOn
                                cPanel(level).pHeight = PanelHeights.PH_16
                            End If
                        Next
                    End If
                    'no canopy but did we add a topper?
                ElseIf boolTopperAdded Then
                    For level = 1 To MHeight
                        If level = MHeight Then
                            cPanel(level).Type = PanelTypes.PT_Topper
                            cPanel(level).Topper = Topper
                            cPanel(level).pHeight = PanelHeights.PH_16
                        Else
                            cPanel(level).Type = PanelTypes.PT_StackOn
                            cPanel(level).pHeight = PanelHeights.PH_16
                        End If
                    Next
                    'no canopy or topper but did we add a 10inch?
                ElseIf bool10InchAdded Then
                    ' A 10-inch mark replaces the height of the top stack-on, leaving the other
                    ' levels at 16 inches.
                    For level = 1 To MHeight
                        cPanel(level).Type = PanelTypes.PT_StackOn
                        If level = MHeight Then
                            cPanel(level).pHeight = PanelHeights.PH_10
                        Else
                            cPanel(level).pHeight = PanelHeights.PH_16
                        End If
                    Next
                    'no canopy but but did we add a 24 inch
                ElseIf boolFTCAdded Then
                    ' An FTC makes the top stack-on 24 inches instead.
                    For level = 1 To MHeight
                        cPanel(level).Type = PanelTypes.PT_StackOn
                        If level = MHeight Then
                            cPanel(level).pHeight = PanelHeights.PH_24
                        Else
                            cPanel(level).pHeight = PanelHeights.PH_16
                        End If
                    Next
                Else 'must be just plain old panel stack on
                    ' Every level becomes a 16-inch stack-on.
                    For level = 1 To MHeight
                        cPanel(level).Type = PanelTypes.PT_StackOn
                        cPanel(level).pHeight = PanelHeights.PH_16
                    Next
                End If
                'add up the stack ons
                For level = 1 To 7     'This is the number of levels and is a constant for right now.
                    'Again assuming level 0 is not going to have height or be a panel
                    If cPanel(level).Type <> PanelTypes.PT_None Then
                        ' Each filled level from 1 to 7 is passed to AddStackOn with a code chosen
                        ' by type: 0, 1 and 2 for 10-inch, 16-inch and any other stack-on height,
                        ' 3 and 4 for fabric and translucent toppers, and 5 and 6 for inside and
                        ' outside canopies. The loop runs bottom-up, so the codes are added in
                        ' stack order.
                        Select Case cPanel(level).Type
                            Case PanelTypes.PT_Canopy
                                If cPanel(level).CanopySide = CanopyLocation.Inside Then
                                    AddStackOn(5, False)
                                Else
                                    AddStackOn(6, False)
                                End If
                            Case PanelTypes.PT_StackOn
                                'Check Height
                                If cPanel(level).pHeight = PanelHeights.PH_10 Then
                                    AddStackOn(0, False)
                                ElseIf cPanel(level).pHeight = PanelHeights.PH_16 Then
                                    AddStackOn(1, False)
                                Else
                                    AddStackOn(2, False)
                                End If
                            Case PanelTypes.PT_Topper
                                If cPanel(level).Topper = AttachTopperType.AT_Fabric Then
                                    AddStackOn(3, False)
                                Else
                                    AddStackOn(4, False)
                                End If
                        End Select
                    End If
                Next
            End If


            ' IncompleteOptions is called for the base first and then once per level 0 to 7, after
            ' all stack-ons have been added.
            IncompleteOptions(False, 0)

            For level = 0 To 7
                IncompleteOptions(True, level)
            Next


            ' The top cap string is copied as stored.
            cPanel(0).TopCap = cmm.INI_Read("Panel Info", "Top Cap", LoadPath, "")
            PanelType = cmm.INI_Read("Panel Info", "Base Power", LoadPath, "")
            With cPanel(0)
                ' The one-letter base power code maps to a PowerTypes value. An unlisted letter
                ' leaves Base_PowerType unchanged.
                If PanelType = "P" Then
                    .Base_PowerType = PowerTypes.PW_3Circuit
                ElseIf PanelType = "N" Then
                    .Base_PowerType = PowerTypes.PW_None
                ElseIf PanelType = "M" Then
                    .Base_PowerType = PowerTypes.PW_NonePoweredNYPA
                ElseIf PanelType = "E" Then
                    .Base_PowerType = PowerTypes.PW_3CirCuitNRC
                ElseIf PanelType = "A" Then
                    .Base_PowerType = PowerTypes.PW_OpenBase
                ElseIf PanelType = "Y" Then
                    .Base_PowerType = PowerTypes.PW_3CircuitNYC
                ElseIf PanelType = "R" Then
                    .Base_PowerType = PowerTypes.PW_3CircuitNYPA
                ElseIf PanelType = "2" Then
                    .Base_PowerType = PowerTypes.PW_4Circuit22
                ElseIf PanelType = "W" Then
                    .Base_PowerType = PowerTypes.PW_4Circuit22NYC
                ElseIf PanelType = "T" Then
                    .Base_PowerType = PowerTypes.PW_4Circuit22NYPA
                ElseIf PanelType = "H" Then
                    .Base_PowerType = PowerTypes.PW_4Circuit22NRC
                ElseIf PanelType = "4" Then
                    .Base_PowerType = PowerTypes.PW_4Circuit31
                ElseIf PanelType = "V" Then
                    .Base_PowerType = PowerTypes.PW_4Circuit31NYC
                ElseIf PanelType = "S" Then
                    .Base_PowerType = PowerTypes.PW_4Circuit31NYPA
                ElseIf PanelType = "D" Then
                    .Base_PowerType = PowerTypes.PW_4Circuit31NRC
                ElseIf PanelType = "C" Then
                    .Base_PowerType = PowerTypes.PW_Hardwire
                End If
                ' The raceway cover count must be an integer string, or the conversion throws and
                ' the load fails.
                .Base_RacewayCover = CInt(cmm.INI_Read("Panel Info", "Raceway Covers", LoadPath, ""))
            End With
            ' Part numbers are assigned after the panel type, heights and power are all set, and
            ' the option label is updated after that.
            Call AssignAllPartNumbers()
            SetOptionLable()


            'Get the item on the pad button
            For i = 0 To Idx_Tile14                         'Change when we have diffrent types of pads
                ' Only pads whose ButtonPlaced entry is exactly "True" are restored. The rest of
                ' cTile is left as it was.
                tileName = cmm.INI_Read("Pads", "Pad_" & CStr(i) & "_ButtonPlaced", LoadPath, "")
                If tileName = "True" Then
                    With cTile(i)
                        .Placed = True
                        .Index = i
                        ' The stored tile type is an integer. The two matched-wood types are
                        ' rewritten below, and every other type is kept as is.
                        Typ = CInt(cmm.INI_Read("Pads", "Pad_" & CStr(i) & "_PanelType", LoadPath, ""))                        'PanelType will be replaced with Level
                        ' A plain matched-wood tile is turned into an empty, unplaced tile with no
                        ' part number and zero height. Its Placed is False, so it is not snapped
                        ' further down.
                        If Typ = HWPAD.TileTypes.Wood_Matched Then
                            .Type = HWPAD.TileTypes.None_PT
                            .Placed = False
                        ElseIf Typ = HWPAD.TileTypes.Wood_Matched_Top Then               'this was the matched wood top
                            .Type = HWPAD.TileTypes.Wood_Sets
                        Else
                            .Type = Typ
                        End If
                        .PartNumber = cmm.INI_Read("Pads", "Pad_" & CStr(i) & "_PartNumber", LoadPath, "")
                        strNextPartNumber = cmm.INI_Read("Pads", "Pad_" & CStr(i) & "_PanelHeight", LoadPath, "")       'Ok this is the panel, but we need the tile height
                        If Typ = HWPAD.TileTypes.Wood_Matched Then
                            .TileHeight = HWPAD.TileHeights.height_0in
                            .PartNumber = ""
                        ElseIf Typ = HWPAD.TileTypes.Wood_Matched_Top Then
                            ' A matched-wood top becomes a wood set. Its height comes from the two
                            ' characters at offset 5 of its part number, so a part number shorter
                            ' than seven characters throws and the load fails.
                            .TileHeight = ConvertTileHeight_STR_TH(.PartNumber.Substring(5, 2))
                        Else
                            ' Other tiles take their height from the old numeric pad height. For
                            ' example, "405" gives 16 inches.
                            .TileHeight = ConverteOldPadHeightToTileHeight(strNextPartNumber)
                        End If
                        .ButtonColor = ColorTranslator.FromOle(CInt(cmm.INI_Read("Pads", "Pad_" & CStr(i) & "_ButtonColor", LoadPath, "")))
                        .PanelInKit = CBool(cmm.INI_Read("Pads", "Pad_" & CStr(i) & "_PanelInKit", LoadPath, ""))
                        .Level = CShort(cmm.INI_Read("Pads", "Pad_" & CStr(i) & "_PanelLevel", LoadPath, ""))
                        .PanelLocation = CInt(cmm.INI_Read("Pads", "Pad_" & CStr(i) & "_PanelLocation", LoadPath, ""))
                        ' IncompleteOptions_tile runs for the tile before it is snapped, and
                        ' snapping uses the PanelLocation read just above.
                        Call IncompleteOptions_tile(i, False)
                        If .Placed Then
                            SnapTileIntoPlace((i), .PanelLocation, True, True)
                        End If
                    End With
                End If
            Next

            ' All crossbars are cleared first, so only those listed in the file are set again.
            ClearStructuralCrossBar()

            'Now for the xtra panels
            For barIndex = 2 To 7
                ' Indexes 2 to 7 are read. A missing or empty entry leaves that crossbar cleared.
                tileName = cmm.INI_Read("Pads", "Pad_StructuralcrossBar_" & CStr(barIndex) & "_Visible", LoadPath, "")
                If tileName <> "" Then
                    SCrossBar(barIndex).Visible = CBool(tileName)
                    ' The crossbar is marked present whenever the entry exists, even when the
                    ' stored visibility is False.
                    StructuralCrossbar(barIndex) = True
                    ' Each crossbar lines up with the outside panel one index below it, so
                    ' Outsidepanel must hold an entry at barIndex - 1.
                    SCrossBar(barIndex).Top = Outsidepanel(barIndex - 1).Top
                End If
            Next

            newType = False

            ' The combo box text becomes the loaded file's name minus its last four characters.
            ' For example, "Desk.pty" becomes "Desk". A name shorter than four characters throws
            ' here and the load fails.
            TilePartNumber = FindFileName(LoadPath)
            TilePartNumber = TilePartNumber.Substring(0, Len(TilePartNumber) - 4)
            cboTypes.Text = TilePartNumber


            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ' The message shows both the short text and the full exception, and the cursor is
            ' reset just as on success.
            MsgBox(ex.Message & vbCr & ex.ToString, MsgBoxStyle.Information, "Open Old Pty File - Error")
            Me.Cursor = Cursors.Default
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Converts an old pad height, stored as a numeric string, into a tile height.
    ''' </summary>
    Private Function ConverteOldPadHeightToTileHeight(ByVal old As String) As HWPAD.TileHeights
        ' Only these eight exact strings are recognised. Any other value, including extra spaces,
        ' never assigns the function result, so it returns the TileHeights default value.
        Select Case old
            Case "300"
                ConverteOldPadHeightToTileHeight = HWPAD.TileHeights.Height_10in
            Case "405"
                ConverteOldPadHeightToTileHeight = HWPAD.TileHeights.Height_16in
            Case "615"
                ConverteOldPadHeightToTileHeight = HWPAD.TileHeights.height_24in
            Case "825"
                ConverteOldPadHeightToTileHeight = HWPAD.TileHeights.height_32in
            Case "1185"
                ConverteOldPadHeightToTileHeight = HWPAD.TileHeights.height_42in
            Case "1290"
                ConverteOldPadHeightToTileHeight = HWPAD.TileHeights.height_48in
            Case "1605"
                ConverteOldPadHeightToTileHeight = HWPAD.TileHeights.height_58in
            Case "1710"
                ConverteOldPadHeightToTileHeight = HWPAD.TileHeights.height_64in
        End Select
    End Function
#End Region
End Class
