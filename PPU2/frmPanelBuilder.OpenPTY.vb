' Loads a saved panel-type file in INI layout into the form: frame stack, placed tiles, palette
' colours and notes. It also photographs the panel area to a JPEG and checks whether the tiles
' fill the core frame. Loading starts with CheckFrameAndClear, then fills the shared cPanel,
' cTile, Outsidepanel, Insidepanel and outsidePic arrays. These are the same arrays that the
' marker toggling and the completeness check later read. Files without a version key are converted
' through OpenOldType and immediately rewritten.
Option Strict Off

Imports PBComm.cComm
Imports System.ComponentModel
Imports DragButton.PBDragButton
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices

Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

    ' Collection of Opt pictures for indication purpose only, not part of the delclared control array  

    'Collection of Panel Frames

    'Comments

    Private Function OpenPTYFile(ByVal OpenPath As String) As Boolean
        ' Any failing read or conversion skips only that statement, so a malformed entry leaves
        ' its field at its previous value and loading carries on.
        On Error Resume Next

        Dim i, j, k, l As Integer
        Dim g As Short
        Dim m As cU2Panel
        Dim ValueStr As String
        Dim OldPty As Boolean

        ' Clearing first keeps frames and tiles of the previously shown panel from mixing with the
        ' ones read below.
        CheckFrameAndClear()

        ValueStr = cmm.INI_Read("PanelBuilder Info", "Version", OpenPath, "")
        ' A missing Version key in the PanelBuilder Info section is what marks a file as the older
        ' layout.
        If ValueStr = "" Then OldPty = True

        If OldPty = True Then
            ' Old files are read by OpenOldType and then saved back to the same path in the
            ' current layout; the result of that save becomes the result of the open.
            If OpenOldType(OpenPath) = True Then Return SavePTYFile(OpenPath, True) Else Return False
        End If

        strSIFtag3 = cmm.INI_Read("Sif Tag 3", "Tag_3", OpenPath, "")
        '-------------------------------------FRAMES-----------------------------------------------
        For g = 0 To 4
            ' One visibility key drives both the outside and inside panel of a frame, and only
            ' visible frames read the rest of their keys.
            ValueStr = cmm.INI_Read("Frames", "Frame_" & g & "_Visible", OpenPath, "")
            Outsidepanel(g).Visible = cmm.ConvertStrToBool(ValueStr)
            Insidepanel(g).Visible = cmm.ConvertStrToBool(ValueStr)
            If Outsidepanel(g).Visible = True Then
                ' The code writes through m and later reads the same data back through cPanel(g),
                ' so it relies on both naming the same object.
                m = cPanel(g)
                ValueStr = cmm.INI_Read("Frames", "Frame_" & g & "_Type", OpenPath, "")
                cPanel(g).pType = mPanelInfo.ConvertPanelFrames_Num_PFType(cmm.ConvertStrToInt(ValueStr))
                ' The same description key is read on every visible frame, so each pass writes the
                ' same text.
                txtPanelTypeDescription.Text = cmm.INI_Read("PanelBuilder Info", "Panel Type Description", OpenPath, "")
                cPanel(g).Index = g
                ' j and k start at zero and count fabric and glazed add-on frames separately for
                ' the two stack indicators; two fabric frames show "2" on indicator 0.
                If cPanel(g).pType = cU2Panel.FrameTypes.AddOn_Fabric Then
                    j = j + 1
                    lblStackOnIndicator_0.Text = j
                ElseIf cPanel(g).pType = cU2Panel.FrameTypes.AddOn_Glazed Then
                    k = k + 1
                    lblStackOnIndicator_1.Text = k
                End If
                ValueStr = cmm.INI_Read("Frames", "Frame_" & g & "_PanelHeight", OpenPath, "")
                cPanel(g).pPanelHeight = mPanelInfo.ConvertPanelHeights_Str_PanelHeight(ValueStr)
                ' Frame 0 is the base and is left out; heights of frames 1 to 4 are added to the
                ' label's current number, e.g. a label of 0 with frames "12" and "24" ends at 36.
                If g <> 0 Then lblStackHeight.Text = cmm.ConvertStrToInt(lblStackHeight.Text) + cmm.ConvertStrToInt(ValueStr)
                ValueStr = cmm.INI_Read("Frames", "Frame_" & g & "_OutColor", OpenPath, "")
                ' Colours are stored as OLE colour integers and translated back to .NET colours.
                Outsidepanel(g).BackColor = ColorTranslator.FromOle(cmm.ConvertStrToInt(ValueStr))

                ValueStr = cmm.INI_Read("Frames", "Frame_" & g & "_InColor", OpenPath, "")
                Insidepanel(g).BackColor = ColorTranslator.FromOle(cmm.ConvertStrToInt(ValueStr))

                ValueStr = cmm.INI_Read("Frames", "Frame_" & g & "_AddOnTop", OpenPath, "")
                ' These stack, power and raceway values are read per frame but always land on
                ' cPanel(0), so with several visible frames the highest-numbered frame's entries
                ' are the ones kept.
                cPanel(0).StackOnTop = cmm.ConvertStrToInt(ValueStr)
                ValueStr = cmm.INI_Read("Frames", "Frame_" & g & "_NumberOfAddon", OpenPath, "")
                ' CShort fails on an empty value; under Resume Next the assignment is then skipped
                ' and the old count stays.
                cPanel(0).StackOnCount = CShort(ValueStr)
                ValueStr = cmm.INI_Read("Frames", "Frame_" & g & "_Power", OpenPath, "")
                cPanel(0).pPowerOption = cmm.ConvertStrToInt(ValueStr)
                ValueStr = cmm.INI_Read("Frames", "Frame_" & g & "_PortedRacewayCover", OpenPath, "")
                cPanel(0).pPortedRaceWayCover = cmm.ConvertStrToInt(ValueStr)
                ValueStr = cmm.INI_Read("Frames", "Frame_" & g & "_PanelTotalHeight", OpenPath, "")
                cPanel(0).pPanelTotalHeight = ValueStr
                ValueStr = cmm.INI_Read("Frames", "Frame_" & g & "_GlassColor", OpenPath, "")
                cPanel(g).pGlassAddOnSub = cmm.ConvertStrToInt(ValueStr)
                ValueStr = cmm.INI_Read("Frames", "Frame_" & g & "_TopCap", OpenPath, "")
                ' A missing top cap defaults to "S".
                If ValueStr = "" Then ValueStr = "S"
                cPanel(g).TopCap = ValueStr

                m.Complete = cmm.INI_Read("Frames", "Frame_" & g & "_pComplete", OpenPath, "")
                m.FrameON_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Frames", "Frame_" & g & "_pONCounter", OpenPath, ""))
                m.GTable_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Frames", "Frame_" & g & "_pGtableCounter", OpenPath, ""))
                If m.GTable_Counter > 0 Then
                    ' The level array is used from index 1; with a group count of 2 it is sized 0
                    ' to 2 and keys Frame_g_1_ and Frame_g_2_ are read.
                    ReDim m.FrameON_Level(m.GTable_Counter)
                    For l = 1 To m.GTable_Counter
                        m.FrameON_Level(l) = cmm.ConvertStrToInt(cmm.INI_Read("Frames", "Frame_" & g & "_" & l & "_pONGtableCounter", OpenPath, ""))
                    Next
                End If


                m.sifData.PD = cmm.INI_Read("Frames", "Frame_" & g & "_pPD", OpenPath, "")
                m.sifData.PL = cmm.INI_Read("Frames", "Frame_" & g & "_pPL", OpenPath, "")
                m.sifData.WT = cmm.INI_Read("Frames", "Frame_" & g & "_pWT", OpenPath, "")
                m.sifData.PZ = cmm.INI_Read("Frames", "Frame_" & g & "_pPZ", OpenPath, "")

                m.sifData.IM = cmm.INI_Read("Frames", "Frame_" & g & "_pIM", OpenPath, "")
                m.sifData.CG = cmm.INI_Read("Frames", "Frame_" & g & "_pCG", OpenPath, "")
                m.sifData.VO = cmm.INI_Read("Frames", "Frame_" & g & "_pVO", OpenPath, "")

                If m.FrameON_Counter > 0 Then
                    ' Option tables are sized by group count and option count; row i fills only
                    ' columns 1 to FrameON_Level(i), e.g. frame 1, group 2, option 3 reads key
                    ' "Frame_1_2_3_pON".
                    ReDim m.sifData.ONs(m.GTable_Counter, m.FrameON_Counter)
                    ReDim m.sifData.ODs(m.GTable_Counter, m.FrameON_Counter)
                    ReDim m.sifData.OGs(m.GTable_Counter, m.FrameON_Counter)
                    ReDim m.sifData.OLs(m.GTable_Counter, m.FrameON_Counter)

                    For i = 1 To m.GTable_Counter
                        For l = 1 To m.FrameON_Level(i)
                            m.sifData.ONs(i, l) = cmm.INI_Read("Frames", "Frame_" & g & "_" & i & "_" & l & "_pON", OpenPath, "")
                            m.sifData.ODs(i, l) = cmm.INI_Read("Frames", "Frame_" & g & "_" & i & "_" & l & "_pOD", OpenPath, "")

                            ' Option numbers and descriptions are appended as space-separated
                            ' text, each followed by a trailing space, onto whatever the frame
                            ' already held.
                            cPanel(g).FrameOptions = cPanel(g).FrameOptions & cPanel(g).sifData.ONs(i, l) & " "
                            cPanel(g).FrameOptionDescriptions = cPanel(g).FrameOptionDescriptions & cPanel(g).sifData.ODs(i, l) & " "

                            m.sifData.OGs(i, l) = cmm.INI_Read("Frames", "Frame_" & g & "_" & i & "_" & l & "_pOG", OpenPath, "")
                            m.sifData.OLs(i, l) = cmm.INI_Read("Frames", "Frame_" & g & "_" & i & "_" & l & "_pOL", OpenPath, "")
                        Next
                    Next

                    ' The status picture shows complete only when the frame has options and its
                    ' Complete flag converts to true.
                    If m.Complete Then
                        outsidePic(g).Image = My.Resources.Resources.Complete
                    Else
                        outsidePic(g).Image = My.Resources.Resources.Incomplete
                    End If
                Else
                    outsidePic(g).Image = My.Resources.Resources.Incomplete
                End If

                ' Every frame is lined up horizontally with frame 0.
                Outsidepanel(g).Left = Outsidepanel(0).Left
                Insidepanel(g).Left = Insidepanel(0).Left

                ' Part numbers are looked up for the 36 width regardless of the frame.
                cPanel(g).PartNumber = mPanelInfo.FindPartNumber_Frame(g, cU2Panel.PanelWidths.PW_36)
                AssignPanelPartnumber(g)

                If g = 0 Then
                    ' Frame 0 is placed by SetupPanelFrames; higher frames stack upward from it.
                    SetupPanelFrames(cPanel(0).pType, cPanel(0).pPanelHeight)
                Else
                    ' Each higher frame sits directly above the one below, e.g. a lower top of 400
                    ' and a height of 100 give a top of 300; a hidden lower frame keeps its old
                    ' top.
                    Outsidepanel(g).Top = Outsidepanel(g - 1).Top - Outsidepanel(g).Height
                    Insidepanel(g).Top = Outsidepanel(g).Top
                End If
                SetPanelFrameHeight(g, cPanel(g).pPanelHeight)
                m = Nothing
            End If
        Next

        'Tile placement
        Dim t As U2PAD
        ' There are 18 tile slots, and only those marked as placed have their remaining keys read.
        For g = 0 To 17

            t = cTile(g)
            ValueStr = cmm.INI_Read("Tiles", "Tile_" & g & "_ButtonPlaced", OpenPath, "")
            ' Placement is recognised only by the exact text "True".
            If ValueStr = "True" Then
                t.Placed = True
                t.Index = g
                ValueStr = cmm.INI_Read("Tiles", "Tile_" & g & "_TileType", OpenPath, "")
                t.Type = mTileInfo.ConvertTileType_Number_PT(cmm.ConvertStrToInt(ValueStr))
                ValueStr = cmm.INI_Read("Tiles", "Tile_" & g & "_TileHeight", OpenPath, "")
                t.TileHeight = mPanelInfo.ConvertPanelHeights_Str_PanelHeight(ValueStr)
                ValueStr = cmm.INI_Read("Tiles", "Tile_" & g & "_ButtonColor", OpenPath, "")
                t.ButtonColor = ColorTranslator.FromOle(cmm.ConvertStrToInt(ValueStr))
                t.ACADColor = cmm.INI_Read("Tiles", "Tile_" & g & "_tColor_ACAD", OpenPath, "")
                ValueStr = cmm.INI_Read("Tiles", "Tile_" & g & "_TileLevel", OpenPath, "")
                t.Level = ValueStr
                ValueStr = cmm.INI_Read("Tiles", "Tile_" & g & "_PanelSide", OpenPath, "")
                t.PanelLocation = cmm.ConvertStrToInt(ValueStr)
                ValueStr = cmm.INI_Read("Tiles", "Tile_" & g & "_TileBottom", OpenPath, "")
                t.TileBottom = cmm.ConvertStrToInt(ValueStr)
                t.MarkerBoard_Tray = cmm.INI_Read("Tiles", "Tile_" & g & "_MarkerTray", OpenPath, "")
                ' An upper markerboard with no tray entry defaults to "N".
                If t.Type = U2PAD.TileTypes.Markerboard_Upper And t.MarkerBoard_Tray = "" Then t.MarkerBoard_Tray = "N"
                t.PartNumber = mTileInfo.FindPartNumber_Tile(g, cU2Panel.PanelWidths.PW_36)
                t.TileON_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Tiles", "Tile_" & g & "_tONCounter", OpenPath, ""))
                t.GTable_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Tiles", "Tile_" & g & "_tGtableCounter", OpenPath, ""))
                If t.GTable_Counter > 0 Then
                    ' Tile option levels follow the same 1-based layout as frames, with t-prefixed
                    ' keys.
                    ReDim t.TileON_Level(t.GTable_Counter)
                    For l = 1 To t.GTable_Counter
                        t.TileON_Level(l) = cmm.ConvertStrToInt(cmm.INI_Read("Tiles", "Tile_" & g & "_" & l & "_tONGtableCounter", OpenPath, ""))
                    Next
                End If

                t.sifData.PD = cmm.INI_Read("Tiles", "Tile_" & g & "_pPD", OpenPath, "")
                t.sifData.PL = cmm.INI_Read("Tiles", "Tile_" & g & "_pPL", OpenPath, "")
                t.sifData.WT = cmm.INI_Read("Tiles", "Tile_" & g & "_pWT", OpenPath, "")
                t.sifData.PZ = cmm.INI_Read("Tiles", "Tile_" & g & "_pPZ", OpenPath, "")

                t.sifData.IM = cmm.INI_Read("Tiles", "Tile_" & g & "_pIM", OpenPath, "")
                t.sifData.CG = cmm.INI_Read("Tiles", "Tile_" & g & "_pCG", OpenPath, "")
                t.sifData.VO = cmm.INI_Read("Tiles", "Tile_" & g & "_pVO", OpenPath, "")

                If t.TileON_Counter > 0 Then
                    ReDim t.sifData.ONs(t.GTable_Counter, t.TileON_Counter)
                    ReDim t.sifData.ODs(t.GTable_Counter, t.TileON_Counter)
                    ReDim t.sifData.OGs(t.GTable_Counter, t.TileON_Counter)
                    ReDim t.sifData.OLs(t.GTable_Counter, t.TileON_Counter)

                    For i = 1 To t.GTable_Counter
                        For l = 1 To t.TileON_Level(i)
                            t.sifData.ONs(i, l) = cmm.INI_Read("Tiles", "Tile_" & g & "_" & i & "_" & l & "_tON", OpenPath, "")
                            t.sifData.ODs(i, l) = cmm.INI_Read("Tiles", "Tile_" & g & "_" & i & "_" & l & "_tOD", OpenPath, "")

                            t.TileOptions = t.TileOptions & t.sifData.ONs(i, l) & " "
                            t.TileOptionDescriptions = t.TileOptionDescriptions & t.sifData.ODs(i, l) & " "
                            t.sifData.OGs(i, l) = cmm.INI_Read("Tiles", "Tile_" & g & "_" & i & "_" & l & "_tOG", OpenPath, "")
                            t.sifData.OLs(i, l) = cmm.INI_Read("Tiles", "Tile_" & g & "_" & i & "_" & l & "_tOL", OpenPath, "")
                        Next
                    Next
                End If
                ' The completion flag is read after the options, then the tile is snapped onto the
                ' side it was saved on.
                t.Complete = cmm.ConvertStrToBool(cmm.INI_Read("Tiles", "Tile_" & g & "_tComplete", OpenPath, ""))
                SnapTileIntoPlace(g, t.PanelLocation)
            Else
                ' Unplaced slots are hidden so nothing left from the cleared panel shows.
                t.Placed = False
                t.Visible = False
            End If
            t = Nothing
        Next

        SetPowerOptionLabel()

        cboTypes.Focus()

        Dim lastslash As Integer
        Dim typeName As String
        ' The last separator of either kind is found; InStrRev is 1-based, so its result is also
        ' the 0-based index of the first name character. "C:\types\ABC.pty" gives 9, then
        ' "ABC.pty", and dropping four characters leaves "ABC".
        lastslash = Math.Max(InStrRev(OpenPath, "\"), InStrRev(OpenPath, IO.Path.DirectorySeparatorChar))
        If lastslash > 0 Then
            typeName = OpenPath.Substring(lastslash)
            typeName = New String((typeName.ToCharArray(0, Len(typeName) - 4)))
            cboTypes.Text = typeName
        End If

        AssignImageOnTile()

        For g = 1 To 10
            ' Palette entries run from 1 to 10 and notes from 0 to 2.
            ColorColor(g) = ColorTranslator.FromOle(cmm.ConvertStrToInt(cmm.INI_Read("Color", "Color_" & g & "_Color", OpenPath, "")))
            ColorText(g) = cmm.INI_Read("Color", "Color_" & g & "_Text", OpenPath, "")
        Next

        For g = 0 To 2
            Text_Note(g) = cmm.INI_Read("Notes", "Notes_" & g, OpenPath, "")
        Next

        ' And select the right file in the list box
        newType = False
        ' The loaded file is marked as not new and its entry highlighted in the type list.
        cmm.HightlightPanelTypeList(lstTypeslist, ".pty", strPanelTypeName)

        ' True is returned even when individual reads above failed.
        Return True
    End Function
    Private Sub PicturePanelType()
        ' Markers are hidden and DoEvents lets the form repaint before the capture, so the image
        ' has no check markers; they are shown again afterwards.
        OptionCheckMarkerOff(False)
        Application.DoEvents()

        'Capture only the panel type
        bmpPanelType = cCopy.GetFormImage(Me.pnlType)

        ' The capture is scaled by the factor given as the string "0.85".
        bmpPanelType = cmm.ResizedBitmap("0.85", bmpPanelType)
        OptionCheckMarkerOff(True)
    End Sub
    Private Sub SavePanelBMP(ByVal filePath As String)
        ' Errors while capturing or writing are ignored, so a failed save is silent.
        On Error Resume Next
        Dim FMT As System.Drawing.Imaging.ImageFormat
        'Added the resize function to make the bmp smaller
        FMT = Imaging.ImageFormat.Jpeg

        PicturePanelType()

        Dim SaveName As String
        ' The extension comes from the format's text, so the file ends in ".Jpeg".
        SaveName = filePath & "." & FMT.ToString
        ' Written through a file stream, whose path the runtime maps like every other file path.
        Dim jpegFile As IO.Stream = IO.File.Create(SaveName)
        bmpPanelType.Save(jpegFile, FMT)
        jpegFile.Close()
    End Sub
    ''' <summary>
    ''' Toggles the option marker of every placed tile and the status picture of every visible
    ''' frame.
    ''' </summary>
    Private Sub OptionCheckMarkerOff(ByVal visible As Boolean)
        Dim g As Integer
        For g = 0 To 17
            If cTile(g).Placed Then cTile(g).picOption.Visible = visible
        Next

        For g = 0 To 4
            If Outsidepanel(g).Visible Then
                outsidePic(g).Visible = visible
            End If
        Next
    End Sub
    ''' <summary>
    ''' Tile heights are summed per side: outside tiles into uPanelLength, inside tiles into
    ''' lPanelLength.
    ''' </summary>
    Private Function CheckIfPanelComplete() As Boolean
        Dim g As Short
        Dim uPanelLength, lPanelLength, totalFrameLength As Integer
        CheckIfPanelComplete = False
        'For the up panel
        g = 0
        Do While g < 18
            If cTile(g).Placed = True Then
                If cTile(g).PanelLocation = PanelLocations.Outside Then uPanelLength = uPanelLength + cmm.ConvertStrToInt(mPanelInfo.ConvertPanelHeight_Str(cTile(g).TileHeight))
            End If
            g = g + 1
        Loop
        'For the low panel
        g = 0
        Do While g < 18
            If cTile(g).Placed = True Then
                If cTile(g).PanelLocation = PanelLocations.Inside Then lPanelLength = lPanelLength + cmm.ConvertStrToInt(mPanelInfo.ConvertPanelHeight_Str(cTile(g).TileHeight))
            End If
            g = g + 1
        Loop

        totalFrameLength = cmm.ConvertStrToInt(mPanelInfo.ConvertPanelHeight_Str(cPanel(0).pPanelHeight))

        ' A core frame is complete only when both sides fill frame 0 exactly, e.g. height 48 with
        ' outside 24+24 and inside 48 is complete, but inside 36 is not; other frame types always
        ' count as complete.
        If cPanel(0).pType = cU2Panel.FrameTypes.Core Then
            If totalFrameLength = lPanelLength And totalFrameLength = uPanelLength Then
                CheckIfPanelComplete = True
            End If
        Else
            CheckIfPanelComplete = True
        End If
    End Function
End Class
