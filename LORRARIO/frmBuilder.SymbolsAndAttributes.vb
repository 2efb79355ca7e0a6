' Builds the text names the form uses for 2D and 3D drawing symbols, layer names, pad colour
' codes, vertical positions and block attribute values, all from the panel in the first cPanel
' entry and the pads in cTile. Each symbol name is a prefix made from the width, or from a height
' code and the width, plus a fixed suffix chosen from door, power, top cap, tile type or option
' flags. NextZPosition keeps a per-level depth table in static storage, so the pads of one panel
' must be asked for in rising level order. FindAttribute is the entry point for block attributes:
' it fills tag, prompt, value and justification, and for the enhancement attributes it calls
' FindAtrValue with "0"/"1" flags from the inside or outside off-modular and utility bay scans.
' Functions whose branches do not match leave their result as Nothing.
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doors are checked first and coded only by swing and handle. For any other panel, the code is
    ''' chosen by base power type and then by whether TopCap is "G". A door whose swing/handle pair
    ''' matches none of the four tests returns Nothing. Example: width 30, door with swing L and
    ''' handle K gives "-HN30" &amp; "DB" = "-HN30DB".
    ''' </summary>
    Public Function Symbol2DName_Base(ByVal PWidth As Integer) As String
        Dim PanelBaseSymbol As String
        Dim sType As String

        sType = Symbol2DName_Prefx(Trim(CStr(PWidth)))
        If mDeclare.cPanel(0).Type = cHWPanel.PanelTypes.PT_Door Then
            If mDeclare.cPanel(0).DoorSwing = cHWPanel.DoorPanelSwing.L And mDeclare.cPanel(0).DoorHandle = cHWPanel.DoorPanelHandle.A Then
                PanelBaseSymbol = sType & "DA"
            ElseIf mDeclare.cPanel(0).DoorSwing = cHWPanel.DoorPanelSwing.L And mDeclare.cPanel(0).DoorHandle = cHWPanel.DoorPanelHandle.K Then
                PanelBaseSymbol = sType & "DB"
            ElseIf mDeclare.cPanel(0).DoorSwing = cHWPanel.DoorPanelSwing.R And mDeclare.cPanel(0).DoorHandle = cHWPanel.DoorPanelHandle.A Then
                PanelBaseSymbol = sType & "DC"
            ElseIf mDeclare.cPanel(0).DoorSwing = cHWPanel.DoorPanelSwing.R And mDeclare.cPanel(0).DoorHandle = cHWPanel.DoorPanelHandle.K Then
                PanelBaseSymbol = sType & "DD"
            End If
        Else
            ' Open base, the two unpowered types and every other power type each have their own
            ' pair of codes. A power type added later falls into the last, powered pair (GP/FP).
            If mDeclare.cPanel(0).Base_PowerType = cHWPanel.PowerTypes.PW_OpenBase Then
                If mDeclare.cPanel(0).TopCap = "G" Then
                    PanelBaseSymbol = sType & "A_" ' - Glazed panel
                Else
                    PanelBaseSymbol = sType & "O_" ' - All The Rest - FT, FT Cap, Monolithic, PDD Entrance
                End If
            ElseIf (mDeclare.cPanel(0).Base_PowerType = cHWPanel.PowerTypes.PW_None Or mDeclare.cPanel(0).Base_PowerType = cHWPanel.PowerTypes.PW_NonePoweredNYPA) Then
                If mDeclare.cPanel(0).TopCap = "G" Then
                    PanelBaseSymbol = sType & "G_" ' - Glazed panel
                Else
                    PanelBaseSymbol = sType & "F_" ' - Fabric (FT, FT Cap, Monolithic, PDD Entrance)
                End If
            Else
                If mDeclare.cPanel(0).TopCap = "G" Then
                    PanelBaseSymbol = sType & "GP" ' - Glazed panel
                Else
                    PanelBaseSymbol = sType & "FP" ' - Fabric (FT, FT Cap, Monolithic, PDD Entrance)
                End If
            End If
        End If
        Symbol2DName_Base = PanelBaseSymbol
    End Function


    Private Function Symbol2DName_PortedPad(InsidePortedTile As Boolean, OutsidePortedTile As Boolean, PWidth As Integer) As String
        Dim PortedTileSymbol As String
        Dim sType As String

        sType = Symbol2DName_Prefx(Trim(CStr(PWidth)))

        ' Inside is tested before outside, so with both flags set only the inside code is
        ' produced. Within a side, Comm is tested before Pow and Pow before Cob. Example: width 24
        ' with Outside_FoundPow only gives "-HN24PE".
        If InsidePortedTile Then
            If Inside_FoundComm Then
                PortedTileSymbol = sType & "PC"
            ElseIf Inside_FoundPow Then
                PortedTileSymbol = sType & "PP"
            ElseIf Inside_FoundCob Then
                PortedTileSymbol = sType & "PU"
            Else
                PortedTileSymbol = ""
            End If
        ElseIf OutsidePortedTile Then
            If Outside_FoundComm Then
                PortedTileSymbol = sType & "PD"
            ElseIf Outside_FoundPow Then
                PortedTileSymbol = sType & "PE"
            ElseIf Outside_FoundCob Then
                PortedTileSymbol = sType & "PF"
            Else
                PortedTileSymbol = ""
            End If
        Else
            PortedTileSymbol = ""
        End If
        Symbol2DName_PortedPad = PortedTileSymbol
    End Function

    ''' <summary>
    ''' Inside takes precedence over outside. With neither flag set, UtilityBaySymbol is never
    ''' assigned and the function returns Nothing rather than a prefix.
    ''' </summary>
    Private Function Symbol2DName_UtilityBay(InsideUB As Boolean, OutsideUB As Boolean, PWidth As Integer) As String
        Dim UtilityBaySymbol As String
        Dim sType As String

        sType = Symbol2DName_Prefx(Trim(CStr(PWidth)))

        If InsideUB Then
            UtilityBaySymbol = sType & "UI"
        ElseIf OutsideUB Then
            UtilityBaySymbol = sType & "UO"
        End If
        Symbol2DName_UtilityBay = UtilityBaySymbol
    End Function

    ''' <summary>
    ''' Same pattern as the utility bay name, with MI/MO suffixes. Inside wins when both flags are
    ''' set, and with neither flag set the result is Nothing.
    ''' </summary>
    Private Function Symbol2DName_OffModular(InsideOM As Boolean, OutsideOM As Boolean, PWidth As Integer) As String
        Dim OffModularSymbol As String
        Dim sType As String

        sType = Symbol2DName_Prefx(Trim(CStr(PWidth)))

        If InsideOM Then
            OffModularSymbol = sType & "MI"
        ElseIf OutsideOM Then
            OffModularSymbol = sType & "MO"
        End If
        Symbol2DName_OffModular = OffModularSymbol
    End Function

    ''' <summary>
    ''' Same pattern as the utility bay name, with CI/CO suffixes. Inside wins if both flags are
    ''' set, and with neither flag set the result is Nothing.
    ''' </summary>
    Private Function Symbol2DName_Canopy(InCanopy As Boolean, OutCanopy As Boolean, PWidth As Integer) As String
        Dim CanopySymbol As String
        Dim sType As String

        sType = Symbol2DName_Prefx(Trim(CStr(PWidth)))

        If InCanopy Then
            CanopySymbol = sType & "CI"
        ElseIf OutCanopy Then
            CanopySymbol = sType & "CO"
        End If
        Symbol2DName_Canopy = CanopySymbol
    End Function

    ''' <summary>
    ''' Has no options. The result is always the width prefix plus "S_", e.g. width 30 gives
    ''' "-HN30S_".
    ''' </summary>
    Private Function Symbol2DName_ScreenTopper(PWidth As Integer) As String
        Dim ScreenTopperSymbol As String
        Dim sType As String

        sType = Symbol2DName_Prefx(Trim(CStr(PWidth)))

        ScreenTopperSymbol = sType & "S_"
        Symbol2DName_ScreenTopper = ScreenTopperSymbol
    End Function

    ''' <summary>
    ''' Every 2D symbol name starts with this prefix. The callers pass the width already turned into
    ''' trimmed text, so width 24 gives "-HN24".
    ''' </summary>
    Private Function Symbol2DName_Prefx(PWidth As String) As String
        Dim sType As String

        sType = "-HN" & PWidth
        Symbol2DName_Prefx = sType

    End Function

    ''' <summary>
    ''' 3D names use a different scheme from the 2D ones: a dash, the panel height, the width, then
    ''' a three-character suffix ending in "3".
    ''' </summary>
    Public Function SymbolName3D_Base(ByVal bwidth As Integer) As String
        Dim PanelBaseSymbol As String
        Dim pHeight As Integer
        pHeight = cPanel(0).pHeightSTR
        ' The height and width are joined as text with no separator. For example, height 40 and
        ' width 30 give "-4030PF3".
        PanelBaseSymbol = "-" & pHeight & bwidth & "PF3"
        SymbolName3D_Base = PanelBaseSymbol
    End Function

    ''' <summary>
    ''' Same layout as the base 3D name but with the "PG3" suffix. The height is passed through
    ''' CInt, so height text "40" with width 24 gives "-4024PG3".
    ''' </summary>
    Public Function SymbolName3D_Glazed(ByVal glzWidth As Integer) As String
        Dim GlazedPanelSymbol As String
        GlazedPanelSymbol = "-" & CInt(cPanel(0).pHeightSTR) & glzWidth & "PG3"
        SymbolName3D_Glazed = GlazedPanelSymbol
    End Function

    ''' <summary>
    ''' The height segment is the fixed text "80", not the panel height, so door names do not follow
    ''' cPanel(0).pHeightSTR.
    ''' </summary>
    Public Function SymbolName3D_Door(ByVal DoorWidth As Integer) As String
        Dim DoorSymbol As String

        DoorSymbol = "-80" & DoorWidth

        ' The swing/handle to letter mapping matches the 2D door codes, with "3" appended. For
        ' example, swing R and handle A at width 36 gives "-8036DC3". Any other pair returns
        ' Nothing.
        If mDeclare.cPanel(0).DoorSwing = cHWPanel.DoorPanelSwing.L And mDeclare.cPanel(0).DoorHandle = cHWPanel.DoorPanelHandle.A Then
            SymbolName3D_Door = DoorSymbol & "DA3"
        ElseIf mDeclare.cPanel(0).DoorSwing = cHWPanel.DoorPanelSwing.L And mDeclare.cPanel(0).DoorHandle = cHWPanel.DoorPanelHandle.K Then
            SymbolName3D_Door = DoorSymbol & "DB3"
        ElseIf mDeclare.cPanel(0).DoorSwing = cHWPanel.DoorPanelSwing.R And mDeclare.cPanel(0).DoorHandle = cHWPanel.DoorPanelHandle.A Then
            SymbolName3D_Door = DoorSymbol & "DC3"
        ElseIf mDeclare.cPanel(0).DoorSwing = cHWPanel.DoorPanelSwing.R And mDeclare.cPanel(0).DoorHandle = cHWPanel.DoorPanelHandle.K Then
            SymbolName3D_Door = DoorSymbol & "DD3"
        End If
    End Function

    Public Function LayerColor3D_Glazed() As String
        'Glass panel to be modelled/left out
        If mDeclare.cPanel(0).Type = cHWPanel.PanelTypes.PT_GlassPanel Then
        End If
    End Function

    ''' <summary>
    ''' The height segment is fixed at "16". Fabric is tested before translucent, so with both set
    ''' the result is "SF3", and with neither set it is Nothing. Example: width 30 and fabric gives
    ''' "-1630SF3".
    ''' </summary>
    Private Function SymbolName3D_ScreenTopper(ByVal FabricScreen As Boolean, ByVal TranslucentScreen As Boolean, PWidth As Integer) As String
        Dim TheSymbol As String

        TheSymbol = "-16" & PWidth

        If FabricScreen Then
            SymbolName3D_ScreenTopper = TheSymbol & "SF3"
        ElseIf TranslucentScreen Then
            SymbolName3D_ScreenTopper = TheSymbol & "ST3"
        End If
    End Function

    ''' <summary>
    ''' Returns the vertical insert position for the next stacked item. Pads are placed from the
    ''' static per-level depth table. Screen toppers, canopies and top caps are placed relative to
    ''' the total height shown in lblTotalHeight. If no flag is set, or a pad's level has no Case,
    ''' the function returns 0.
    ''' </summary>
    Private Function NextZPosition(isPad As Boolean, IsScreenToppers As Boolean, IsCanopy As Boolean, IsTopcap As Boolean, Optional padIndex As Integer = 0) As Integer
        ' Static, so values written for one level survive to the next call. Slot 0 holds the base
        ' pad depth and slot 1 the panel height. Slots 2 to 7 are the top of each level and are
        ' filled only as each level is processed, so level n must be asked for after level n-1 of
        ' the same panel.
        Static lastLevelDepth(8) As Integer
        Dim nextLevelDepth As Integer

        ' Slots 0 and 1 are re-seeded on every call, so a change of panel height takes effect at
        ' once. Higher slots keep whatever the previous panel left until they are rewritten.
        lastLevelDepth(0) = 6
        lastLevelDepth(1) = CInt(cPanel(0).pHeightSTR)

        If isPad Then
            With mDeclare.cTile(padIndex)
                nextLevelDepth = ConvertTileHeight_TH_STR(.TileHeight)
                nextLevelDepth = IIf(.TileHeight = HWPAD.TileHeights.height_24in, nextLevelDepth - 16, nextLevelDepth)

                ' A base pad always sits at the fixed depth in slot 0 and does not change the
                ' table.
                If .IsBasePad Then
                    NextZPosition = lastLevelDepth(0)
                Else
                    ' A 32-inch markerboard pad starts one level lower in the numbering than a
                    ' regular pad. Each level writes the top of its own slot and back-fills the
                    ' slot below as that top minus 16. The next level therefore starts from a
                    ' value computed by this level rather than from a simple sum.
                    If .Type = HWPAD.TileTypes.Markerboard AndAlso .TileHeight = HWPAD.TileHeights.height_32in Then
                        Select Case .Level
                            Case 3
                                ' Worked example: panel height 40 and a level 3 markerboard
                                ' returns 40 and stores 56 in slot 2. If level 4 then converts to
                                ' 32, slot 4 becomes 88 and slot 3 becomes 72, and the call
                                ' returns 56.
                                lastLevelDepth(2) = lastLevelDepth(1) + 16
                                NextZPosition = lastLevelDepth(1)
                                Exit Function
                            Case 4
                                lastLevelDepth(4) = lastLevelDepth(2) + ConvertTileHeight_TH_STR(.TileHeight)
                                lastLevelDepth(3) = lastLevelDepth(4) - 16
                                NextZPosition = lastLevelDepth(2)
                                Exit Function
                            Case 5
                                lastLevelDepth(5) = lastLevelDepth(3) + ConvertTileHeight_TH_STR(.TileHeight)
                                lastLevelDepth(4) = lastLevelDepth(5) - 16
                                NextZPosition = lastLevelDepth(3)
                                Exit Function
                            Case 6
                                lastLevelDepth(6) = lastLevelDepth(4) + ConvertTileHeight_TH_STR(.TileHeight)
                                lastLevelDepth(5) = lastLevelDepth(6) - 16
                                NextZPosition = lastLevelDepth(4)
                                Exit Function
                            Case 7
                                lastLevelDepth(7) = lastLevelDepth(5) + ConvertTileHeight_TH_STR(.TileHeight)
                                lastLevelDepth(6) = lastLevelDepth(7) - 16
                                NextZPosition = lastLevelDepth(5)
                                Exit Function
                        End Select
                    Else
                        ' Regular pads stack directly: each level returns the top of the level
                        ' below and stores that plus its own converted height. Level 1 is not
                        ' listed here, so a non-base pad at level 1 returns 0.
                        Select Case .Level
                            Case 2
                                ' Worked example: panel height 40 and a level 2 pad whose height
                                ' converts to 8 returns 40 and stores 48. A level 3 pad of 16 then
                                ' returns 48 and stores 64.
                                lastLevelDepth(2) = lastLevelDepth(1) + ConvertTileHeight_TH_STR(.TileHeight)
                                NextZPosition = lastLevelDepth(1)
                                Exit Function
                            Case 3
                                lastLevelDepth(3) = lastLevelDepth(2) + ConvertTileHeight_TH_STR(.TileHeight)
                                NextZPosition = lastLevelDepth(2)
                                Exit Function
                            Case 4
                                lastLevelDepth(4) = lastLevelDepth(3) + ConvertTileHeight_TH_STR(.TileHeight)
                                NextZPosition = lastLevelDepth(3)
                                Exit Function
                            Case 5
                                lastLevelDepth(5) = lastLevelDepth(4) + ConvertTileHeight_TH_STR(.TileHeight)
                                NextZPosition = lastLevelDepth(4)
                                Exit Function
                            Case 6
                                lastLevelDepth(6) = lastLevelDepth(5) + ConvertTileHeight_TH_STR(.TileHeight)
                                NextZPosition = lastLevelDepth(5)
                                Exit Function
                            Case 7
                                lastLevelDepth(7) = lastLevelDepth(6) + ConvertTileHeight_TH_STR(.TileHeight)
                                NextZPosition = lastLevelDepth(6)
                                Exit Function
                        End Select
                    End If
                End If
            End With

        ElseIf IsScreenToppers Then
            ' lblTotalHeight.Text must hold a whole number, or CInt throws. A canopy already added
            ' takes a further 16 off, so with total 80 the topper goes at 48 with a canopy and at
            ' 64 without.
            If boolCanopyAdded Then
                Return CInt(lblTotalHeight.Text) - 32
            Else
                Return CInt(lblTotalHeight.Text) - 16
            End If


        ElseIf IsCanopy Then
            Return CInt(lblTotalHeight.Text) - 16
        ElseIf IsTopcap Then
            ' Each of canopy and topper already added lowers the cap by 16. With total 80 the cap
            ' goes at 48 with both, at 64 with one, and at 80 with neither.
            If boolCanopyAdded And boolTopperAdded Then
                Return CInt(lblTotalHeight.Text) - 32
            ElseIf boolCanopyAdded And Not boolTopperAdded Then
                Return CInt(lblTotalHeight.Text) - 16
            ElseIf Not boolCanopyAdded And boolTopperAdded Then
                Return CInt(lblTotalHeight.Text) - 16
            Else
                Return CInt(lblTotalHeight.Text)
            End If
        End If
    End Function


    ''' <summary>
    ''' Gives a layer name only for door panels. A non-door panel returns Nothing, and any door
    ''' surface other than L gets the wood layer.
    ''' </summary>
    Public Function LayerColor3D_Door() As String
        If mDeclare.cPanel(0).Type = cHWPanel.PanelTypes.PT_Door Then
            If mDeclare.cPanel(0).DoorSurface = cHWPanel.DoorPanelSurface.L Then
                LayerColor3D_Door = "HW3DOORLAM-254"
            Else
                LayerColor3D_Door = "HW3DOORWOOD-044"
            End If
        End If
    End Function

    ''' <summary>
    ''' TopCap "N" returns Nothing. "W" gives the wood layer, and every other TopCap value gets the
    ''' painted layer.
    ''' </summary>
    Public Function LayerColor3D_TopCap() As String
        If Not mDeclare.cPanel(0).TopCap = "N" Then
            If mDeclare.cPanel(0).TopCap = "W" Then
                LayerColor3D_TopCap = "HW3TOPCAPWOOD-044"
            Else
                LayerColor3D_TopCap = "HW3TOPCAPPNTD-254"
            End If
        End If
    End Function

    ''' <summary>
    ''' Uses the same fixed "16" height segment as the 3D screen topper. Inside wins if both flags
    ''' are set, and with neither set the result is Nothing. Example: width 24 and outside gives
    ''' "-1624CO3".
    ''' </summary>
    Private Function SymbolName3D_Canopy(ByVal InsideCanopy As Boolean, ByVal OutsideCanopy As Boolean, ByVal PWidth As Integer) As String
        Dim TheSymbol As String

        TheSymbol = "-16" & PWidth
        If InsideCanopy Then
            SymbolName3D_Canopy = TheSymbol & "CI3"
        ElseIf OutsideCanopy Then
            SymbolName3D_Canopy = TheSymbol & "CO3"
        End If
    End Function


    ''' <summary>
    ''' Only a pad whose Placed flag is set gets a name; otherwise the result is Nothing. The height
    ''' segment comes from ConvertTileHeight_TH_STR, so a pad whose height converts to "32" at width
    ''' 30 of type Markerboard gives "-3230PM3".
    ''' </summary>
    Public Function SymbolName3D_Pads(ByVal PadWidth As Integer, ByVal Padcounter As Integer) As String
        Dim TheSymbol As String
        Dim heightCode As String

        If mDeclare.cTile(Padcounter).Placed Then
            heightCode = ConvertTileHeight_TH_STR(mDeclare.cTile(Padcounter).TileHeight)
            TheSymbol = "-" & heightCode & PadWidth

            ' Many tile types share a suffix, such as all the standard solid faces on "PF3" and
            ' all six glazed types on "PS3". Adding a tile type means adding a Case, since
            ' unmatched types fall to the empty Case Else and return Nothing.
            Select Case mDeclare.cTile(Padcounter).Type
                Case HWPAD.TileTypes.Acoustic
                    SymbolName3D_Pads = TheSymbol & "PF3"
                Case HWPAD.TileTypes.Fabric
                    SymbolName3D_Pads = TheSymbol & "PF3"
                Case HWPAD.TileTypes.Painted
                    SymbolName3D_Pads = TheSymbol & "PF3"
                Case HWPAD.TileTypes.Fabric_Hard
                    SymbolName3D_Pads = TheSymbol & "PF3"
                Case HWPAD.TileTypes.Wood
                    SymbolName3D_Pads = TheSymbol & "PF3"
                Case HWPAD.TileTypes.Wood_Sets
                    SymbolName3D_Pads = TheSymbol & "PF3"
                Case HWPAD.TileTypes.Special
                    SymbolName3D_Pads = TheSymbol & "PF3"
                Case HWPAD.TileTypes.Monolithic_Removable
                    SymbolName3D_Pads = TheSymbol & "PF3"
                Case HWPAD.TileTypes.Technolegy_Fab
                    SymbolName3D_Pads = TheSymbol & "P43"
                Case HWPAD.TileTypes.Markerboard
                    SymbolName3D_Pads = TheSymbol & "PM3"
                Case HWPAD.TileTypes.Glazed_DblBronzed
                    SymbolName3D_Pads = TheSymbol & "PS3"
                Case HWPAD.TileTypes.Glazed_DblClear
                    SymbolName3D_Pads = TheSymbol & "PS3"
                Case HWPAD.TileTypes.Glazed_DblFrosted
                    SymbolName3D_Pads = TheSymbol & "PS3"
                Case HWPAD.TileTypes.Glazed_SnglBronzed
                    SymbolName3D_Pads = TheSymbol & "PS3"
                Case HWPAD.TileTypes.Glazed_SnglClear
                    SymbolName3D_Pads = TheSymbol & "PS3"
                Case HWPAD.TileTypes.Glazed_SnglFrosted
                    SymbolName3D_Pads = TheSymbol & "PS3"
                Case HWPAD.TileTypes.Slat
                    SymbolName3D_Pads = TheSymbol & "PR3"
                Case HWPAD.TileTypes.Perforated
                    SymbolName3D_Pads = TheSymbol & "PH3"
                Case HWPAD.TileTypes.Technolegy_Slat
                    SymbolName3D_Pads = TheSymbol & "PI3"
                Case HWPAD.TileTypes.Translucent
                    SymbolName3D_Pads = TheSymbol & "PT3"
                Case HWPAD.TileTypes.Open_PT
                    SymbolName3D_Pads = TheSymbol & "PP3"
                Case HWPAD.TileTypes.Scrim
                    SymbolName3D_Pads = TheSymbol & "PF3"
                Case HWPAD.TileTypes.Off_Mdl_Fabric
                    SymbolName3D_Pads = TheSymbol & "PD3"
                Case HWPAD.TileTypes.Off_Mdl_Acoustic
                    SymbolName3D_Pads = TheSymbol & "PD3"
                Case HWPAD.TileTypes.Off_Mdl_Painted
                    SymbolName3D_Pads = TheSymbol & "PD3"
                Case HWPAD.TileTypes.Off_Mdl_Perforated
                    SymbolName3D_Pads = TheSymbol & "PJ3"
                Case HWPAD.TileTypes.Off_Mdl_Wood
                    SymbolName3D_Pads = TheSymbol & "PD3"
                Case HWPAD.TileTypes.Off_Mdl_Translucent
                    SymbolName3D_Pads = TheSymbol & "PK3"
                Case Else
            End Select
        End If
    End Function

    ''' <summary>
    ''' The height segment is fixed at "00". TopCap "N" returns Nothing, "G" gives "TG3", and any
    ''' other value gives "T_3". Example: width 30 with cap "W" gives "-0030T_3".
    ''' </summary>
    Private Function SymbolName3D_TopCap(ByVal PWidth As Integer) As String
        Dim TheSymbol As String

        TheSymbol = "-00" & PWidth
        If Not mDeclare.cPanel(0).TopCap = "N" Then
            If mDeclare.cPanel(0).TopCap = "G" Then
                SymbolName3D_TopCap = TheSymbol & "TG3"
            Else
                SymbolName3D_TopCap = TheSymbol & "T_3"
            End If
        End If
    End Function

    ' In AutoCad, all text has to have a rotation and oblique property. The properties are not exposed
    ' in Visual Basic, but can be accessed using scripting. The rotation is the degree that the text is rotated. Angles
    ' proceed in a counter-clockwise direction. The rotation values are: 0 degrees=0, 90 degrees = 0.5, 180 degrees=1,
    ' 270 degree=-0.5. The Oblique angle is the amount the text is slanted in degrees. (In VB, convert degree to radians
    ' using rad=deg * Math.PI / 180.)
    ' Insert and Justification Points. *Refer to the Cad documentation for more information regarding alignment and justification.
    ' Justification =   Center (0)
    ' 0 - Bottom Left (1)
    ' 1 - Bottom Center (2)
    ' 2 - Bottom Right (3)
    ' 3 - Middle Left (4)
    ' 4 - Middle Center (5)
    ' 5 - Middle Right (6)
    ' 6 - Top Left (7)
    ' 7 - Top Center (8)
    ' 8 - Top Right (9)
    Private Sub TextPlacementLocation(ByVal iAttribute As Integer, ByVal iWidth As Integer, ByVal iDepth As Integer, ByRef X As Integer, ByRef Y As Integer, ByRef Z As Integer)
        ' Returns the attribute's offset from the block insert point through the ByRef X, Y and Z.
        ' Attributes not listed leave the caller's values untouched. Z is zero in every listed
        ' case.
        Select Case iAttribute

            Case HWPAD.Attributes.PartNumber
                X = 0
                Y = 0
                Z = 0

            Case HWPAD.Attributes.Quantity
                X = 0
                Y = -1
                Z = 0

            Case HWPAD.Attributes.InstallText
                ' CInt rounds half to even: width 30 and depth 24 give X 15 and Y 30, width 29
                ' gives X 14, and width 31 gives X 16.
                X = CInt(iWidth / 2)
                Y = iDepth + 6
                Z = 0

            Case HWPAD.Attributes.Enhancement1 'B0
                X = 0
                Y = 0
                Z = 0

            Case HWPAD.Attributes.Enhancement2 '02
                X = 0
                Y = iDepth
                Z = 0

            Case HWPAD.Attributes.Enhancement3 'A 3
                ' The four enhancement attributes sit at the four corners of the width-by-depth
                ' rectangle, starting from (0,0) for Enhancement1.
                X = iWidth
                Y = iDepth
                Z = 0

            Case HWPAD.Attributes.Enhancement4 'A 4
                X = iWidth
                Y = 0
                Z = 0

            Case HWPAD.Attributes.PANEL_TYPE_PATH
                X = 0
                Y = 0
                Z = 0

            Case HWPAD.Attributes.PANEL_NOTE_1 '"Tag 1"
                X = 0
                Y = 0
                Z = 0

            Case HWPAD.Attributes.PANEL_NOTE_2 '"Tag 2"
                X = 0
                Y = 0
                Z = 0

            Case HWPAD.Attributes.PANEL_NOTE_3 '"Tag 3"
                X = 0
                Y = 0
                Z = 0
        End Select
    End Sub


    ''' <summary>
    ''' Maps a tile colour to a layer-style name. The ten user-defined colours in ColorColor(1) to
    ''' (10) are tested first, so if a user colour equals one of the fixed tile colours, the FABn
    ''' name is returned. Unmatched colours fall to the "????-008" name.
    ''' </summary>
    Public Function FindPadColor(ByVal TheColor As System.Drawing.Color, Optional Index As Integer = 0) As String
        If TheColor = mDeclare.ColorColor(1) Then
            ' The numeric part comes from cColor.FindACAD_Color, so the name changes with the
            ' colour stored in that slot.
            FindPadColor = "FAB1-" & cColor.FindACAD_Color(mDeclare.ColorColor(1))
        ElseIf TheColor = mDeclare.ColorColor(2) Then
            FindPadColor = "FAB2-" & cColor.FindACAD_Color(mDeclare.ColorColor(2))
        ElseIf TheColor = mDeclare.ColorColor(3) Then
            FindPadColor = "FAB3-" & cColor.FindACAD_Color(mDeclare.ColorColor(3))
        ElseIf TheColor = mDeclare.ColorColor(4) Then
            FindPadColor = "FAB4-" & cColor.FindACAD_Color(mDeclare.ColorColor(4))
        ElseIf TheColor = mDeclare.ColorColor(5) Then
            FindPadColor = "FAB5-" & cColor.FindACAD_Color(mDeclare.ColorColor(5))
        ElseIf TheColor = mDeclare.ColorColor(6) Then
            FindPadColor = "FAB6-" & cColor.FindACAD_Color(mDeclare.ColorColor(6))
        ElseIf TheColor = mDeclare.ColorColor(7) Then
            FindPadColor = "FAB7-" & cColor.FindACAD_Color(mDeclare.ColorColor(7))
        ElseIf TheColor = mDeclare.ColorColor(8) Then
            FindPadColor = "FAB8-" & cColor.FindACAD_Color(mDeclare.ColorColor(8))
        ElseIf TheColor = mDeclare.ColorColor(9) Then
            FindPadColor = "FAB9-" & cColor.FindACAD_Color(mDeclare.ColorColor(9))
        ElseIf TheColor = mDeclare.ColorColor(10) Then
            FindPadColor = "FAB10-" & cColor.FindACAD_Color(mDeclare.ColorColor(10))
        ElseIf TheColor = cColor.tileColorGlazed Then
            FindPadColor = "CLR-111"
        ElseIf TheColor = cColor.tileColorPerforated Then
            FindPadColor = "PNTD-008"
        ElseIf TheColor = cColor.tileColorOpen Then

            ' The open colour is shared by several tile types, so the tile at Index decides the
            ' name. Index defaults to 0, and a type other than the three listed leaves the result
            ' Nothing.
            Select Case mDeclare.cTile(Index).Type
                Case HWPAD.TileTypes.Open_PT, HWPAD.TileTypes.Open_PT_Back
                    FindPadColor = "OPEN-254"
                Case HWPAD.TileTypes.Scrim
                    FindPadColor = "SCRIM-254"
            End Select
        ElseIf TheColor = cColor.tileColorWhiteboard Then
            FindPadColor = "MRKR-255"
        ElseIf TheColor = cColor.tileColorWood Then
            FindPadColor = "WOOD-044"
        ElseIf TheColor = cColor.tileColorSpecial Then
            FindPadColor = "SPCL-050"
        ElseIf TheColor = cColor.tileColorGlazed Then
            FindPadColor = "GLS-131"
        Else  'Next color is to set color as Install color (not valid Facade color)
            FindPadColor = "????-008"
        End If

    End Function

    ''' <summary>
    ''' Builds the dash-separated enhancement value: width, overall height, top cap, panel kind,
    ''' panel height, stack-on count, stack-on size, then the off-modular and utility bay flags.
    ''' Example: width 30, height 40, stack-ons totalling 16 from one 16-inch unit, cap "W",
    ''' non-open-base panel of a non-monolithic, non-glass, non-door type, with both flags "0",
    ''' gives "30-56-W-K-40-1-16-0-0".
    ''' </summary>
    Public Function FindAtrValue(ByVal panelWidth As Integer, ByVal OffModular As String, ByVal UtilityBay As String) As String
        Dim panelKind As String
        Dim pHeight As Integer
        Dim overallHeight As Integer
        Dim stackOnHeight As Integer
        Dim stackOnSize As String
        Dim topCap As String

        pHeight = cPanel(0).pHeightSTR
        stackOnHeight = cPanel(0).Find_TotalHeight_StackOnsSTR
        ' The overall height is the panel height plus the summed stack-on heights.
        overallHeight = pHeight + stackOnHeight

        ' Only one size is reported even with several stack-ons. The 10-inch flag wins over the
        ' FTC flag, and "16" is used when neither is set.
        If cPanel(0).StackOnCount > 0 Then
            If bool10InchAdded = True Then
                stackOnSize = "10"
            ElseIf boolFTCAdded = True Then
                stackOnSize = "24"
            Else
                stackOnSize = "16"
            End If
        Else
            stackOnSize = "0"
        End If

        topCap = cPanel(0).TopCap
        ' Monolithic and glass panels share the M/MO kinds, and doors are always M regardless of
        ' base. Other panel types get K, or KO with an open base.
        If cPanel(0).Type = cHWPanel.PanelTypes.PT_Monolithic Then
            If cPanel(0).Base_PowerType = cHWPanel.PowerTypes.PW_OpenBase Then
                panelKind = "MO"
            Else
                panelKind = "M"
            End If
        ElseIf cPanel(0).Type = cHWPanel.PanelTypes.PT_GlassPanel Then
            If cPanel(0).Base_PowerType = cHWPanel.PowerTypes.PW_OpenBase Then
                panelKind = "MO"
            Else
                panelKind = "M"
            End If
        Else
            If cPanel(0).Type = cHWPanel.PanelTypes.PT_Door Then
                panelKind = "M"
            Else
                If cPanel(0).Base_PowerType = cHWPanel.PowerTypes.PW_OpenBase Then
                    panelKind = "KO"
                Else
                    panelKind = "K"
                End If
            End If
        End If

        FindAtrValue = panelWidth & "-" & overallHeight & "-" & topCap & "-" & panelKind & "-" & pHeight & "-" & cPanel(0).StackOnCount & "-" & stackOnSize & "-" & OffModular & "-" & UtilityBay

    End Function

    ''' <summary>
    ''' Scans slots 1 to 7 of FoundOutside and returns "1" at the first found outside pad whose
    ''' tile, looked up through PadOutside, is any of the six off-modular types. Otherwise it
    ''' returns "0". The text result is placed directly into the FindAtrValue string.
    ''' </summary>
    Private Function FindAttriValue_OutSide_OffModular() As String
        For i = 1 To 7
            If FoundOutside(i) = True Then
                Select Case cTile(PadOutside(i)).Type
                    Case HWPAD.TileTypes.Off_Mdl_Fabric, HWPAD.TileTypes.Off_Mdl_Acoustic, HWPAD.TileTypes.Off_Mdl_Painted, HWPAD.TileTypes.Off_Mdl_Wood, HWPAD.TileTypes.Off_Mdl_Translucent, HWPAD.TileTypes.Off_Mdl_Perforated
                        FindAttriValue_OutSide_OffModular = "1"
                        Exit Function
                End Select
            End If
        Next
        FindAttriValue_OutSide_OffModular = "0"
    End Function

    ''' <summary>
    ''' Same scan as the outside version, but over FoundInside and PadInside.
    ''' </summary>
    Private Function FindAttriValue_Inside_OffModular() As String
        For i = 1 To 7
            If FoundInside(i) = True Then
                Select Case cTile(PadInside(i)).Type
                    Case HWPAD.TileTypes.Off_Mdl_Fabric, HWPAD.TileTypes.Off_Mdl_Acoustic, HWPAD.TileTypes.Off_Mdl_Painted, HWPAD.TileTypes.Off_Mdl_Wood, HWPAD.TileTypes.Off_Mdl_Translucent, HWPAD.TileTypes.Off_Mdl_Perforated
                        FindAttriValue_Inside_OffModular = "1"
                        Exit Function
                End Select
            End If
        Next i
        FindAttriValue_Inside_OffModular = "0"
    End Function

    ''' <summary>
    ''' Uses the same slot scan as the off-modular checks. Here only a Technolegy_Slat tile on the
    ''' inside sets the flag.
    ''' </summary>
    Private Function FindAttriValue_InSide_UtilityBay() As String
        For i = 1 To 7
            If FoundInside(i) = True Then
                Select Case cTile(PadInside(i)).Type
                    Case HWPAD.TileTypes.Technolegy_Slat
                        FindAttriValue_InSide_UtilityBay = "1"
                        Exit Function
                End Select
            End If
        Next
        FindAttriValue_InSide_UtilityBay = "0"
    End Function

    ''' <summary>
    ''' Mirror of the inside utility bay check over FoundOutside and PadOutside. Its "1"/"0" result
    ''' feeds enhancements 2 to 4.
    ''' </summary>
    Private Function FindAttriValue_OutSide_UtilityBay() As String
        For i = 1 To 7
            If FoundOutside(i) = True Then
                Select Case cTile(PadOutside(i)).Type
                    Case HWPAD.TileTypes.Technolegy_Slat
                        FindAttriValue_OutSide_UtilityBay = "1"
                        Exit Function
                End Select
            End If
        Next
        FindAttriValue_OutSide_UtilityBay = "0"
    End Function

    ' Sets the tag, prompt, value and justification of the attribute passed in.
    Public Sub FindAttribute(ByVal iAttribute As Integer, ByRef sAttrTag As String, ByRef sAttrPrompt As String, ByRef sAttrVal As String, ByRef sAttrAj As String, ByVal iWid As Integer)
        'Attribute Description
        '   Part Number    (Cad Block Attribute Tag = PARTNUMB)
        '   Quantity       (Cad Block Attribute Tag = QUANT)
        '   Install Text   (Cad Block Attribute Tag = ITEXT)
        '   TYPE           (Cad Block Attribute Tag = TYPE)
        '   Please look at the Cad MyText command for a full listing of justification points (Bottom Left, Center etc.. )
        '
        ' Note-The Justification is used only if a value for Adjustment was assigned for the Attribute being referenced (iAttribute).
        ' Example, if the < adjustment > value is blank, the justification will always read Center (0) even if it is given another
        ' value.

        '----------------------------------------------------PART NUMBER ATTRIBUTE
        '                       <TEXT TAG>~<TEXT PROMPT>~<ENTERED TEXT VALUE INSIDE CAD>~<ADJUSTMENT=BASELINE LEFT, MIDDLE. RIGHT, ALIGN, FIT, MIDDLE, DIST)>
        'Please NOTE-if a given < value > is missing from these fields, autocad will not read the attribute values.
        Select Case iAttribute

            Case HWPAD.Attributes.PartNumber
                sAttrTag = "PARTNUMB"                           ' CANNOT HAVE SPACES
                sAttrPrompt = "Part Number"
                ' The width is prefixed directly to SavedFileName. For example, width 30 and a
                ' saved name "X1" give "30X1.SIF".
                sAttrVal = iWid & SavedFileName & ".SIF"
                sAttrAj = "BC"
                '-------------------------------------------------------------QUANTITY ATTRIBUTE
            Case HWPAD.Attributes.Quantity
                sAttrTag = "QUANT"
                sAttrPrompt = "Quantity"
                sAttrVal = "1"
                sAttrAj = "BC"                                  ' JUSTIFICATION BOTTOM CENTER.
                '------------------------------------------------------INSTALLATION TEXT ATTRIBUTE
            Case HWPAD.Attributes.InstallText
                sAttrTag = "ITEXT"
                sAttrPrompt = "Install Text"
                sAttrVal = iWid & SavedFileName
                sAttrAj = "MC"                                  ' JUSTIFICATION MIDDLE CENTER.
                '-----------------------------------------------------ENHANCEMENT1(B0) ATTRIBUTE

            Case HWPAD.Attributes.Enhancement1
                sAttrTag = "P1"
                sAttrPrompt = "Enh1"
                ' Enhancement1 is the only enhancement built from the inside scans. Enhancements 2
                ' to 4 use the outside scans, so they carry identical values.
                sAttrVal = FindAtrValue(iWid, FindAttriValue_Inside_OffModular, FindAttriValue_InSide_UtilityBay)
                sAttrAj = ""
                '-----------------------------------------------------ENHANCEMENT2(02) ATTRIBUTE

            Case HWPAD.Attributes.Enhancement2
                sAttrTag = "P2"
                sAttrPrompt = "Enh2"
                sAttrVal = FindAtrValue(iWid, FindAttriValue_OutSide_OffModular, FindAttriValue_OutSide_UtilityBay)
                sAttrAj = ""
                '-----------------------------------------------------ENHANCEMENT3 (A3) ATTRIBUTE

            Case HWPAD.Attributes.Enhancement3
                sAttrTag = "P3"
                sAttrPrompt = "Enh3"
                sAttrVal = FindAtrValue(iWid, FindAttriValue_OutSide_OffModular, FindAttriValue_OutSide_UtilityBay)
                sAttrAj = ""
                '-----------------------------------------------------ENHANCEMENT4 (A4) ATTRIBUTE

            Case HWPAD.Attributes.Enhancement4
                sAttrTag = "P4"
                sAttrPrompt = "Enh4"
                sAttrVal = FindAtrValue(iWid, FindAttriValue_OutSide_OffModular, FindAttriValue_OutSide_UtilityBay)
                sAttrAj = ""                                ' NO JUSTIFICATION CODE IS PURPOSED
                '-------------------------------------------------------------TYPE: THIS IS THE PROPER PATH TO THE MODEL FILES
            Case HWPAD.Attributes.PANEL_TYPE_PATH
                sAttrTag = "TYPE"
                sAttrPrompt = "TYPE Path"
                ' Joins the folder, a backslash, the width and strPanelTypeName with a ".sif"
                ' extension. strTheSIFFiles_Dir is expected to lack a trailing backslash, or the
                ' path gets a doubled one.
                sAttrVal = strTheSIFFiles_Dir & "\" & iWid & strPanelTypeName & ".sif"
                sAttrAj = "BC"

            Case HWPAD.Attributes.PANEL_NOTE_1
                sAttrTag = "PST1"
                sAttrPrompt = "Tag 1"
                sAttrVal = ""
                sAttrAj = "BC"

            Case HWPAD.Attributes.PANEL_NOTE_2
                sAttrTag = "PST2"
                sAttrPrompt = "Tag 2"
                sAttrVal = ""
                sAttrAj = "BC"

            Case HWPAD.Attributes.PANEL_NOTE_3
                sAttrTag = "PST3"
                sAttrPrompt = "Tag 3"
                sAttrVal = ""
                sAttrAj = "BC"

            ' An attribute not listed leaves all four ByRef outputs exactly as the caller passed
            ' them.
            Case Else
        End Select
    End Sub

End Class
