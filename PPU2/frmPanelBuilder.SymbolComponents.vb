' Builds the text of a panel symbol file from the panel and tile state in mDeclare and from the
' form's Outsidepanel and Insidepanel controls. It counts the components to write, picks symbol
' names (SN), layer names (LC) and text-block attributes, and writes them with PrintLine to file
' number 1, which must already be open for output. The header writers emit a blank line and a
' [Comp_n_m] section. The insert writers emit CT, LC and SN lines, and the Codes2 writers emit IP,
' RT and EX lines. FindAttribute, FindAttrValue and TextPlacementLocation share one attribute
' number, 1 to 11, so the tag, value and position for the same attribute line up.
Imports PPURoutines.PPU2

Partial Public Class frmPanelBuilder
    Inherits Form
    '********* Added V4.2

#Region " Variables "

#End Region

#Region " 2D Part Creation "
    ''' <summary>
    ''' Counts 2D components from whether the base panel control is visible. A visible base gives 1
    ''' and a hidden one gives 0.
    ''' </summary>
    Private Function Component2D() As Short
        If (Outsidepanel(0).Visible = True) Then
            Return 1
        Else
            Return 0
        End If
    End Function

#End Region


#Region "  3D Part Creation "
    ''' <summary>
    ''' Builds a layer colour for the add-on panel at AIndex. Fabric add-ons join the outside
    ''' control's colour label to the ACAD colour of the inside control. Glass add-ons get a fixed
    ''' name for each sub type.
    ''' </summary>
    Private Function LayerColor3D_AddOn(ByVal AIndex As Int32) As String
        If (mDeclare.cPanel(AIndex).pType = cU2Panel.FrameTypes.AddOn_Fabric) Then
            Return FindColorLabel(Outsidepanel(AIndex).BackColor) & "-" & mDeclare.cColor.FindACAD_Color(Insidepanel(AIndex).BackColor)
        Else
            Select Case mDeclare.cPanel(AIndex).pGlassAddOnSub
                Case cU2Panel.GlassAddOnSubType.Clear : Return "GlazedClr-111"
                Case cU2Panel.GlassAddOnSubType.Frosted : Return "GlazedFro-121"
                Case cU2Panel.GlassAddOnSubType.Bronzed : Return "GlazedTin-05"
                Case cU2Panel.GlassAddOnSubType.EnglishReeded : Return "GlazedER-111"
                Case cU2Panel.GlassAddOnSubType.ChecksMix : Return "GlazedCM-111"
                Case cU2Panel.GlassAddOnSubType.VerticalMoire : Return "GlazedVT-111"
            End Select
            ' A glass sub type that none of the cases match, or a frame type that is neither
            ' fabric nor a listed glass, gives an empty layer name.
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Door frames get the door layer, and every other frame type shares the panel layer.
    ''' </summary>
    Private Function LayerColor_BasePanel(ByVal pnlType As cU2Panel.FrameTypes) As String
        If (pnlType = cU2Panel.FrameTypes.Door) Then Return "Door_201-254"
        Return "Panels_201-001"
    End Function

    ''' <summary>
    ''' Tallies the 3D components to write, one section each. Add-ons 1 to 4 count when their
    ''' control is visible, and tiles 0 to 17 count when placed with a real type. The result is one
    ''' more than the tally, so an empty panel still returns 1.
    ''' </summary>
    Private Function Component3D() As Int32
        Dim count As Int32, index As Int32
        If (Outsidepanel(0).Visible = True) Then
            'Panel is there
            Increase1(count)    ' Panel
            ' Every type but Door adds a glue-on tape, so a Door counts only the panel itself, and
            ' a Glazed panel counts 3 (panel, tape, reveal strip).
            If (mDeclare.cPanel(0).pType <> cU2Panel.FrameTypes.Door) Then Increase1(count) ' Glue on tape
            If (mDeclare.cPanel(0).pType = cU2Panel.FrameTypes.Glazed) Then
                Increase1(count)    ' Reveal Strip
            ElseIf (mDeclare.cPanel(0).pType = cU2Panel.FrameTypes.Monolithic) Or (mDeclare.cPanel(0).pType = cU2Panel.FrameTypes.Laminate) Then
                Increase1(count)    'Body
                Increase1(count)    'Insert
            ElseIf (mDeclare.cPanel(0).pType = cU2Panel.FrameTypes.FullHeight) Then
                Increase1(count)    'Full Bumper Strip
                Increase1(count)    'Insert
            ElseIf (mDeclare.cPanel(0).pType = cU2Panel.FrameTypes.Segmented) Then
                'Upper Glass
                'Upper Insert
                'Reveal Strip
                Select Case mDeclare.cPanel(0).pPanelHeight
                    ' Example: a Segmented panel at PH_56 counts panel 1 + tape 1 + 6 = 8. A
                    ' height outside these six adds nothing beyond panel and tape.
                    Case cU2Panel.PanelHeights.PH_40, cU2Panel.PanelHeights.PH_48 : count = count + 4
                    Case cU2Panel.PanelHeights.PH_56, cU2Panel.PanelHeights.PH_64 : count = count + 6
                    Case cU2Panel.PanelHeights.PH_72, cU2Panel.PanelHeights.PH_80 : count = count + 8
                End Select
            End If
        End If

        ' Index 0 is the base panel handled above, so only add-on slots 1 to 4 are checked here.
        For index = 1 To 4
            If (Outsidepanel(index).Visible = True) Then
                Increase1(count)
            End If
        Next
        For index = 0 To 17
            If (mDeclare.cTile(index).Placed = True) And (mDeclare.cTile(index).Type <> U2PAD.TileTypes.None_PT) Then
                Increase1(count)
            End If
        Next
        ' Example: Segmented PH_56 (8), two visible add-ons and three placed tiles gives 8 + 2 + 3
        ' + 1 = 14.
        Return count + 1
    End Function

    ''' <summary>
    ''' Adds one to the caller's variable in place through ByRef.
    ''' </summary>
    Private Sub Increase1(
        ByRef NumVale As Int32)
        NumVale = NumVale + 1
    End Sub

#End Region

#Region " Text block "

    ''' <summary>
    ''' Fills the tag, prompt, value and justification of text attribute iAttribute through the
    ''' ByRef arguments. A number outside 1 to 11 leaves all four as the caller passed them.
    ''' </summary>
    Private Sub FindAttribute(
        ByVal iAttribute As Short,
        ByRef sAttrTag As String,
        ByRef sAttrPrompt As String,
        ByRef sAttrVal As String, ByRef sAttrAj As String,
        ByVal iWid As Int32)
        Select Case iAttribute
            Case 1
                sAttrTag = "PARTNUMB"
                sAttrPrompt = "Part Number"
                ' Joins the width digits to the chosen type text. For example, a width of 48 and
                ' the text ABC give 48ABC.SIF.
                sAttrVal = iWid & cboTypes.Text & ".SIF"
                sAttrAj = "BC"
            Case 2
                sAttrTag = "QUANT" : sAttrPrompt = "Quantity"
                sAttrVal = "1" : sAttrAj = "BC"
            Case 3
                sAttrTag = "ITEXT" : sAttrPrompt = "Install Text"
                sAttrVal = iWid & cboTypes.Text : sAttrAj = "MC"
            Case 4
                sAttrTag = "U1" : sAttrPrompt = "U1"
                ' Attributes 4 to 7 all carry the same panel description string from FindAttrValue
                ' and differ only in tag and in the corner TextPlacementLocation gives them.
                sAttrVal = FindAttrValue(iWid) : sAttrAj = ""
            Case 5
                sAttrTag = "U2" : sAttrPrompt = "U2"
                sAttrVal = FindAttrValue(iWid) : sAttrAj = ""
            Case 6
                sAttrTag = "U3" : sAttrPrompt = "U3"
                sAttrVal = FindAttrValue(iWid) : sAttrAj = ""
            Case 7
                sAttrTag = "U4" : sAttrPrompt = "U4"
                sAttrVal = FindAttrValue(iWid) : sAttrAj = ""
            Case 8
                sAttrTag = "TYPE" : sAttrPrompt = "TYPE Path"
                ' Builds a full path from the SIF folder, the width and the panel type name.
                sAttrVal = strTheSIFFiles_Dir & "\" & iWid & strPanelTypeName & ".sif" : sAttrAj = "BC"
            Case 9
                sAttrTag = "PST1" : sAttrPrompt = "Tag 1"
                sAttrVal = "" : sAttrAj = "BC"
            Case 10
                sAttrTag = "PST2" : sAttrPrompt = "Tag 2"
                sAttrVal = "" : sAttrAj = "BC"
            Case 11
                sAttrTag = "PST3" : sAttrPrompt = "Tag 3"
                sAttrVal = "" : sAttrAj = "BC"
        End Select
    End Sub

    ''' <summary>
    ''' Builds a hyphen-joined description of the base panel: width, total height, top cap, G or F
    ''' frame letter, base height, stack count, then one height for each stacked panel.
    ''' </summary>
    Private Function FindAttrValue(
        ByVal iWidth As Int32) As String
        Dim strTheCap As String
        Dim strTheHeight As String, strTheHeight2 As String
        Dim strPanelType As String
        Dim stackOn As Integer

        strTheCap = mDeclare.cPanel(0).TopCap
        ' Base_None and the two add-on types skip this, so strPanelType stays Nothing. The &
        ' operator treats Nothing as empty, leaving nothing between two hyphens.
        If (mDeclare.cPanel(0).pType <> cU2Panel.FrameTypes.Base_None) AndAlso
           (mDeclare.cPanel(0).pType <> cU2Panel.FrameTypes.AddOn_Fabric) And (mDeclare.cPanel(0).pType <> cU2Panel.FrameTypes.AddOn_Glazed) Then
            If (mDeclare.cPanel(0).pType = cU2Panel.FrameTypes.Glazed) Then
                strPanelType = "G"
            Else
                strPanelType = "F"
            End If
        End If

        stackOn = mDeclare.cPanel(0).StackOnCount
        ' Both stacked heights are read whatever the stack count, but they are only used when the
        ' count is 1 or 2.
        strTheHeight = mPanelInfo.ConvertPanelHeight_Str(mDeclare.cPanel(1).pPanelHeight)
        strTheHeight2 = mPanelInfo.ConvertPanelHeight_Str(mDeclare.cPanel(2).pPanelHeight)
        If (stackOn = 2) Then
            ' Example: stackOn 2 on a 48 wide glazed base gives
            ' U2-48-total-cap-G-baseHeight-2-height1-height2. stackOn 1 drops the last field, and
            ' 0 drops both.
            Return "U2-" & iWidth & "-" & mDeclare.cPanel(0).pPanelTotalHeight & "-" & strTheCap & "-" & strPanelType & "-" & mPanelInfo.ConvertPanelHeight_Str(mDeclare.cPanel(0).pPanelHeight) & "-" & stackOn & "-" & strTheHeight & "-" & strTheHeight2
        ElseIf (stackOn = 1) Then
            Return "U2-" & iWidth & "-" & mDeclare.cPanel(0).pPanelTotalHeight & "-" & strTheCap & "-" & strPanelType & "-" & mPanelInfo.ConvertPanelHeight_Str(mDeclare.cPanel(0).pPanelHeight) & "-" & stackOn & "-" & strTheHeight
        ElseIf (stackOn = 0) Then
            Return "U2-" & iWidth & "-" & mDeclare.cPanel(0).pPanelTotalHeight & "-" & strTheCap & "-" & strPanelType & "-" & mPanelInfo.ConvertPanelHeight_Str(mDeclare.cPanel(0).pPanelHeight) & "-" & stackOn
        End If
        ' A stack count other than 0, 1 or 2 gives an empty string.
        Return ""
    End Function

    ''' <summary>
    ''' Gives the insertion point of each text attribute relative to the panel footprint. Attributes
    ''' 5, 6 and 7 sit at three corners, attribute 3 is centred in front beyond the depth, and
    ''' attribute 2 sits just below the origin.
    ''' </summary>
    Private Sub TextPlacementLocation(
        ByVal iAttribute As Short,
        ByVal iWidth As Int32, ByVal iDepth As Int32,
        ByRef X As Int32, ByRef Y As Int32, ByRef Z As Int32)

        Select Case iAttribute
            Case 1, 4, 8, 9, 10, 11
                X = 0 : Y = 0 : Z = 0
            Case 2 : X = 0 : Y = -1 : Z = 0
            ' iWidth / 2 is a Double that is converted on assignment to Int32 with
            ' round-half-to-even, so a width of 45 puts X at 22, not 23.
            Case 3 : X = iWidth / 2 : Y = iDepth + 6 : Z = 0
            Case 5 : X = 0 : Y = iDepth : Z = 0
            Case 6 : X = iWidth : Y = iDepth : Z = 0
            ' An attribute number that no case lists leaves X, Y and Z unchanged.
            Case 7 : X = iWidth : Y = 0 : Z = 0
        End Select
    End Sub


#End Region

    ''' <summary>
    ''' Rebuilds the level lookup for both faces. For each level 1 to 9 it records in TileInside or
    ''' TileOutside the index of the placed tile there, and sets the matching Found flag.
    ''' </summary>
    Private Sub FindInsideOutsideTiles()
        Dim x As Short

        ' Only the Found flags are cleared. TileInside and TileOutside keep old indexes, so a
        ' caller must check the flag before using an index.
        For x = 1 To 9
            FoundInside(x) = False
            FoundOutside(x) = False
        Next
        ' If two placed tiles share a face and level, the higher index wins because it is written
        ' last. Levels outside 1 to 9 and other locations are ignored.
        For x = 0 To 17
            If (mDeclare.cTile(x).Placed = True) Then
                If (mDeclare.cTile(x).PanelLocation = DragButton.PBDragButton.PanelLocations.Inside) Then
                    If (mDeclare.cTile(x).Level = 1) Then
                        TileInside(1) = x : FoundInside(1) = True
                    ElseIf (mDeclare.cTile(x).Level = 2) Then
                        TileInside(2) = x : FoundInside(2) = True
                    ElseIf (mDeclare.cTile(x).Level = 3) Then
                        TileInside(3) = x : FoundInside(3) = True
                    ElseIf (mDeclare.cTile(x).Level = 4) Then
                        TileInside(4) = x : FoundInside(4) = True
                    ElseIf (mDeclare.cTile(x).Level = 5) Then
                        TileInside(5) = x : FoundInside(5) = True
                    ElseIf (mDeclare.cTile(x).Level = 6) Then
                        TileInside(6) = x : FoundInside(6) = True
                    ElseIf (mDeclare.cTile(x).Level = 7) Then
                        TileInside(7) = x : FoundInside(7) = True
                    ElseIf (mDeclare.cTile(x).Level = 8) Then
                        TileInside(8) = x : FoundInside(8) = True
                    ElseIf (mDeclare.cTile(x).Level = 9) Then
                        TileInside(9) = x : FoundInside(9) = True
                    End If
                ElseIf (mDeclare.cTile(x).PanelLocation = DragButton.PBDragButton.PanelLocations.Outside) Then
                    If (mDeclare.cTile(x).Level = 1) Then
                        TileOutside(1) = x : FoundOutside(1) = True
                    ElseIf (mDeclare.cTile(x).Level = 2) Then
                        TileOutside(2) = x : FoundOutside(2) = True
                    ElseIf (mDeclare.cTile(x).Level = 3) Then
                        TileOutside(3) = x : FoundOutside(3) = True
                    ElseIf (mDeclare.cTile(x).Level = 4) Then
                        TileOutside(4) = x : FoundOutside(4) = True
                    ElseIf (mDeclare.cTile(x).Level = 5) Then
                        TileOutside(5) = x : FoundOutside(5) = True
                    ElseIf (mDeclare.cTile(x).Level = 6) Then
                        TileOutside(6) = x : FoundOutside(6) = True
                    ElseIf (mDeclare.cTile(x).Level = 7) Then
                        TileOutside(7) = x : FoundOutside(7) = True
                    ElseIf (mDeclare.cTile(x).Level = 8) Then
                        TileOutside(8) = x : FoundOutside(8) = True
                    ElseIf (mDeclare.cTile(x).Level = 9) Then
                        TileOutside(9) = x : FoundOutside(9) = True
                    End If
                End If
            End If
        Next
        ' Lets the form handle pending window messages before the caller goes on.
        Application.DoEvents()
    End Sub
#Region "  3D Symbol Name "
    ''' <summary>
    ''' Names the 3D symbol of a stacked add-on from its width, with a fixed 16 in the height
    ''' position. For example, a fabric add-on 48 wide gives -U21648SF3, and the glass branches
    ''' build the same prefix.
    ''' </summary>
    Private Function SymbolName3D_StackPanel(ByVal bWidth As Int32, ByVal Index As Int32) As String
        Select Case mDeclare.cPanel(Index).pType
            Case cU2Panel.FrameTypes.AddOn_Fabric : Return "-U216" & bWidth & "SF3"
            Case cU2Panel.FrameTypes.AddOn_Glazed
                Select Case mDeclare.cPanel(Index).pGlassAddOnSub
                    ' Clear, frosted and bronzed glass share one symbol, so only their layer from
                    ' LayerColor3D_AddOn tells them apart.
                    Case cU2Panel.GlassAddOnSubType.Clear, cU2Panel.GlassAddOnSubType.Frosted, cU2Panel.GlassAddOnSubType.Bronzed : Return "-U2" & 16 & bWidth & "SG3"
                    Case cU2Panel.GlassAddOnSubType.EnglishReeded : Return "-U2" & 16 & bWidth & "SE3"
                    Case cU2Panel.GlassAddOnSubType.ChecksMix : Return "-U2" & 16 & bWidth & "SC3"
                    Case cU2Panel.GlassAddOnSubType.VerticalMoire : Return "-U2" & 16 & bWidth & "SV3"
                    Case Else : Return ""
                End Select
            Case Else : Return ""
        End Select
    End Function



    ''' <summary>
    ''' Names a tile symbol from height text, width and tile type. Fabric, wood, special,
    ''' translucent and wall covering all share the PA suffix, and markerboard uppers use PM.
    ''' </summary>
    Private Function SymbolName3D_Tiles(ByVal PWidth As Int32, ByVal PHeight As cU2Panel.PanelHeights, ByVal pnlType As U2PAD.TileTypes) As String

        Dim strPHeight = mPanelInfo.ConvertPanelHeight_Str(PHeight)
        Dim needToConvert As Boolean = pnlType = U2PAD.TileTypes.Fabric_Base Or
                                       pnlType = U2PAD.TileTypes.Translucent_Base Or
                                       pnlType = U2PAD.TileTypes.WallCovering_Base Or
                                       pnlType = U2PAD.TileTypes.Wood_Base Or
                                       pnlType = U2PAD.TileTypes.Special_Base
        ' Only base tiles have their height passed through FindRealHeight. Upper tiles,
        ' markerboard included, keep the nominal height text.
        If needToConvert Then strPHeight = mPanelInfo.FindRealHeight(cmm.ConvertStrToInt(strPHeight))

        Select Case pnlType
            Case U2PAD.TileTypes.Fabric_Upper, U2PAD.TileTypes.Wood_Upper, U2PAD.TileTypes.Special_Upper,
                 U2PAD.TileTypes.Fabric_Base, U2PAD.TileTypes.Wood_Base, U2PAD.TileTypes.Special_Base,
                 U2PAD.TileTypes.Translucent_Upper, U2PAD.TileTypes.Translucent_Base,
                 U2PAD.TileTypes.WallCovering_Upper, U2PAD.TileTypes.WallCovering_Base
                Return "-U2" & strPHeight & PWidth & "PA3"
            Case U2PAD.TileTypes.Markerboard_Upper : Return "-U2" & strPHeight & PWidth & "PM3"
            Case Else : Return ""
        End Select
    End Function

    ''' <summary>
    ''' Names the base panel's 3D symbol. The height always comes from cPanel(0), not from the
    ''' arguments, and goes through FindRealHeight before it is joined in.
    ''' </summary>
    Private Function SymbolName3D_Panel(ByVal bWidth As Int32, ByVal pnlType As cU2Panel.FrameTypes, Optional ByVal IsGlass As Boolean = False) As String
        Dim height As Int32 = cmm.ConvertStrToInt(mPanelInfo.ConvertPanelHeight_Str(mDeclare.cPanel(0).pPanelHeight))
        height = mPanelInfo.FindRealHeight(height)    'V4.0 Added
        ' IsGlass set to True overrides pnlType and always gives the G_ symbol.
        If (IsGlass = False) Then
            Select Case pnlType
                ' All non-door frame types listed share the F_ symbol, and types not listed give
                ' an empty name.
                Case cU2Panel.FrameTypes.Core, cU2Panel.FrameTypes.Monolithic, cU2Panel.FrameTypes.Segmented, cU2Panel.FrameTypes.FullHeight, cU2Panel.FrameTypes.Glazed, cU2Panel.FrameTypes.Laminate : Return "-U2" & height & bWidth & "F_3"
                Case cU2Panel.FrameTypes.Door
                    ' The door suffix is D, then L or R for the swing, then K when DoorKnob is set
                    ' or L when it is not.
                    If (mDeclare.cPanel(0).DoorSwingRight = False) And (mDeclare.cPanel(0).DoorKnob = False) Then
                        ' Door names join the height with no space, like every other branch
                        ' here.
                        Return "-U2" & height & bWidth & "DLL3"
                    ElseIf (mDeclare.cPanel(0).DoorSwingRight = False) And (mDeclare.cPanel(0).DoorKnob = True) Then
                        Return "-U2" & height & bWidth & "DLK3"
                    ElseIf (mDeclare.cPanel(0).DoorSwingRight = True) And (mDeclare.cPanel(0).DoorKnob = False) Then
                        Return "-U2" & height & bWidth & "DRL3"
                    ElseIf (mDeclare.cPanel(0).DoorSwingRight = True) And (mDeclare.cPanel(0).DoorKnob = True) Then
                        Return "-U2" & height & bWidth & "DRK3"
                    End If
                    Return ""

                Case Else
                    Return ""
            End Select
        Else
            Return "-U2" & height & bWidth & "G_3"
        End If
    End Function


#End Region

#Region " Raceway Symbol "
    ''' <summary>
    ''' Names the raceway symbol from the base panel's power option, plus its ported cover when the
    ''' option has no raceway. The result is a one-character code between F and 3.
    ''' </summary>
    Private Function SymbolName3D_Raceway(
        ByVal RacewayWidth As Int32) As String
        Dim strRaceway As String = ""
        Select Case mDeclare.cPanel(0).pPowerOption
            Case cU2Panel.PowerOption.Non_power_with_raceway, cU2Panel.PowerOption.Hardwire : strRaceway = "N"
            Case cU2Panel.PowerOption.Circuit_3, cU2Panel.PowerOption.Circuit_6, cU2Panel.PowerOption.Circuit_3_NYC, cU2Panel.PowerOption.Circuit_3_NYPA,
                 cU2Panel.PowerOption.Circuit_6_NYC, cU2Panel.PowerOption.Circuit_6_NYPA, cU2Panel.PowerOption.Circuit_4_22, cU2Panel.PowerOption.Circuit_4_22_NYC,
                 cU2Panel.PowerOption.Circuit_4_22_NYPA, cU2Panel.PowerOption.Circuit_4_31, cU2Panel.PowerOption.Circuit_4_31_NYC, cU2Panel.PowerOption.Circuit_4_31_NYPA
                ' Every powered circuit option, NYC and NYPA variants included, gets the same P
                ' code.
                strRaceway = "P"
            Case cU2Panel.PowerOption.Non_power_no_raceway
                Select Case mDeclare.cPanel(0).pPortedRaceWayCover
                    ' Inside and outside covers share a code, and only the two-sided covers get
                    ' their own. The NRC options below use the same grouping with codes 7 to C.
                    Case cU2Panel.PortedRaceWayCover.OneInfoInSide, cU2Panel.PortedRaceWayCover.OneInfoOutSide : strRaceway = "1"
                    Case cU2Panel.PortedRaceWayCover.OneInfoTwoSide : strRaceway = "2"
                    Case cU2Panel.PortedRaceWayCover.TwoInfoInSide, cU2Panel.PortedRaceWayCover.TwoInfoOutSide : strRaceway = "3"
                    Case cU2Panel.PortedRaceWayCover.TwoInfoTwoSide : strRaceway = "4"
                    Case cU2Panel.PortedRaceWayCover.OneOutletInSide, cU2Panel.PortedRaceWayCover.OneOutletOutSide : strRaceway = "5"
                    Case cU2Panel.PortedRaceWayCover.OneOutletTwoSide : strRaceway = "6"
                End Select
            Case cU2Panel.PowerOption.Circuit_3_NRC, cU2Panel.PowerOption.Circuit_6_NRC, cU2Panel.PowerOption.Circuit_4_22_NRC, cU2Panel.PowerOption.Circuit_4_31_NRC
                Select Case mDeclare.cPanel(0).pPortedRaceWayCover
                    Case cU2Panel.PortedRaceWayCover.OneInfoInSide, cU2Panel.PortedRaceWayCover.OneInfoOutSide : strRaceway = "7"
                    Case cU2Panel.PortedRaceWayCover.OneInfoTwoSide : strRaceway = "8"
                    Case cU2Panel.PortedRaceWayCover.TwoInfoInSide, cU2Panel.PortedRaceWayCover.TwoInfoOutSide : strRaceway = "9"
                    Case cU2Panel.PortedRaceWayCover.TwoInfoTwoSide : strRaceway = "A"
                    Case cU2Panel.PortedRaceWayCover.OneOutletInSide, cU2Panel.PortedRaceWayCover.OneOutletOutSide : strRaceway = "B"
                    Case cU2Panel.PortedRaceWayCover.OneOutletTwoSide : strRaceway = "C"
                End Select
        End Select

        ' Example: width 48 with Circuit_3 gives -U20048FP3. An option or cover no case lists
        ' leaves the code empty, giving -U20048F3.
        Return "-U200" & RacewayWidth & "F" & strRaceway & "3"
    End Function
#End Region

#Region " Insert Symbol "

    '    Sub-Type    Feature 4
    'Fabric Base Insert    PA
    'Fabric Upper Insert    PA
    'Wood Base Insert    PA
    'Wood Upper Insert    PA
    'Special Base Insert    PA
    'Special Upper Insert    PA
    'Markerboard Upper Insert    PM
    Private Function SymbolName3D_FabricInsert(ByVal iWidth As Short, ByVal iHeight As Short) As String
        ' Width and height digits are joined with no separator, so a width of 48 and a height of
        ' 16 give -U24816PA3.
        Return "-U2" & iWidth & iHeight & "PA3"
    End Function

#End Region


#Region "  2D Code Creation - Symbols "


    ''' <summary>
    ''' Closes a 2D component with the origin as insertion point, no rotation and EX=1, where the 3D
    ''' version writes EX=0.
    ''' </summary>
    Private Sub Component2D_Codes2()
        PrintLine(1, "IP=0,0,0")
        PrintLine(1, "RT=0")
        PrintLine(1, "EX=1")
    End Sub

    ''' <summary>
    ''' Opens a 2D component: a blank separator line, a [Comp_symbol_component] header and a CT line
    ''' naming the symbol as a panel.
    ''' </summary>
    Private Sub Component2D_Codes(
        ByVal symCount As Int32, ByVal ComCount As Int32, ByVal ThisSymbol As String)
        PrintLine(1, "")
        PrintLine(1, "[Comp_" & symCount & "_" & ComCount & "]")
        PrintLine(1, "CT=" & ThisSymbol & " Panel")
    End Sub


#End Region

#Region " 3D Code Creation "
    ''' <summary>
    ''' Places a 3D component at the centre of its width and depth. Here iWidth / 2 is joined as
    ''' text, not stored in an integer, so a width of 45 writes 22.5 with no rounding.
    ''' </summary>
    Private Sub Component3D_Codes2(ByVal iWidth As Int32, ByVal Depth As Int32, ByVal Z As Int32, ByVal RT As Int32)
        PrintLine(1, "IP=" & iWidth / 2 & "," & Depth / 2 & "," & Z)
        PrintLine(1, "RT=" & RT)
        PrintLine(1, "EX=0")
    End Sub

    ''' <summary>
    ''' Writes the CT, LC and SN lines of a 28 inch insert. Its layer comes from the colour of the
    ''' inside base control, and its symbol is a Fabric_Base tile at PH_32, so the height goes
    ''' through FindRealHeight.
    ''' </summary>
    Private Sub Component3D_Codes_28Insert(ByVal ThisSymbol As String, ByVal iWidth As Int32)
        PrintLine(1, "CT=" & ThisSymbol & " 28'' insert")
        PrintLine(1, "LC=UTOO3_" & FindColorLabel(Insidepanel(0).BackColor) & "-" & mDeclare.cColor.FindACAD_Color(Insidepanel(0).BackColor))
        PrintLine(1, "SN=" & SymbolName3D_Tiles(iWidth, cU2Panel.PanelHeights.PH_32, U2PAD.TileTypes.Fabric_Base))
    End Sub

    ''' <summary>
    ''' Writes the 16 inch insert with the same layer rule. It uses a Fabric_Upper tile, so PH_16 is
    ''' used as nominal height with no FindRealHeight conversion.
    ''' </summary>
    Private Sub Component3D_Codes_16Insert(ByVal ThisSymbol As String, ByVal iWidth As Int32)
        PrintLine(1, "CT=" & ThisSymbol & " 16'' insert")
        PrintLine(1, "LC=UTOO3_" & FindColorLabel(Insidepanel(0).BackColor) & "-" & mDeclare.cColor.FindACAD_Color(Insidepanel(0).BackColor))
        PrintLine(1, "SN=" & SymbolName3D_Tiles(iWidth, cU2Panel.PanelHeights.PH_16, U2PAD.TileTypes.Fabric_Upper))
    End Sub

    ''' <summary>
    ''' Writes the 8 inch insert the same way as the 16 inch one, at PH_8.
    ''' </summary>
    Private Sub Component3D_Codes_8Insert(ByVal ThisSymbol As String, ByVal iWidth As Int32)
        PrintLine(1, "CT=" & ThisSymbol & " 8'' insert")
        PrintLine(1, "LC=UTOO3_" & FindColorLabel(Insidepanel(0).BackColor) & "-" & mDeclare.cColor.FindACAD_Color(Insidepanel(0).BackColor))
        PrintLine(1, "SN=" & SymbolName3D_Tiles(iWidth, cU2Panel.PanelHeights.PH_8, U2PAD.TileTypes.Fabric_Upper))
    End Sub

    ''' <summary>
    ''' Opens a 3D component with a blank line and a [Comp_symbol_component] header only. The CT, LC
    ''' and SN lines are written by other writers such as the insert writers above.
    ''' </summary>
    Private Sub Component3D_Codes1(ByVal symCount As Int32, ByVal thisComponent As Integer)
        PrintLine(1, "")
        PrintLine(1, "[Comp_" & symCount & "_" & thisComponent & "]")
    End Sub
#End Region

End Class
