' Writes an elevation ("ELE") symbol for the current panel build as INI-style sections to file
' number 1, which must already be open when these methods run. WriteSymbol_ELE writes the [Sym_n]
' header, then one [Comp_n_k] section per component through WriteSymbol: base, frame, stack-ons,
' outside tiles, inside tiles and top trim. WriteAttribute_ELE writes the [Attr_n_k] text entries
' in the same tile order (outside before inside) and adds a final panel-type label. Both read
' shared form state: cPanel, the 20 cTile slots, lblTotalHeight and strPanelTypeName.
Imports DragButton.PBDragButton

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "ELE"
    Private Sub WriteAttribute_ELE(ByVal TheSymbol As Integer)
        ' MyAttrib numbers the [Attr_n_k] sections from 1, while ElmtCtr numbers the AT tags from
        ' 0. The frame entry gets the bare tag "ITEXT", and later entries get ITEXT1, ITEXT2 and
        ' so on, so ElmtCtr always trails MyAttrib by one.
        Dim MyAttrib As Integer = 1
        Dim ssAtt As String, ssLC As String, ssHt As Double
        Dim ElmtCtr As Integer = 0

        ssAtt = "ITEXT"
        ssLC = "ELEV_PN-255"
        ' Vertical offset added above each stack-on insert point so its label sits over the stack.
        ssHt = 3.25

        PrintLine(1, "")
        PrintLine(1, "[Attr_" & TheSymbol & "_" & MyAttrib.ToString & "]")
        PrintLine(1, "LC=" & ssLC)
        PrintLine(1, "TH=5")
        PrintLine(1, "TW=0.5")
        PrintLine(1, "VI=1")
        ' The frame label is centred on half the frame height. For example, pHeightSTR "30" gives
        ' "TP=-2,15,0". The "/" operator yields a Double, so "25" gives 12.5.
        PrintLine(1, "TP=-2," & ((CInt(cPanel(0).pHeightSTR) / 2)).ToString & ",0")
        PrintLine(1, "AT=" & ssAtt)
        PrintLine(1, "AP=Frame Partnumber")
        PrintLine(1, "AV=" & cPanel(0).PartNumber)
        PrintLine(1, "AJ=MR")

        If cPanel(0).StackOnCount > 0 Then
            ' Stack-on panels occupy cPanel(1) onward, one per stack.
            For x As Integer = 1 To cPanel(0).StackOnCount
                ElmtCtr += 1
                MyAttrib += 1
                PrintLine(1, "")
                PrintLine(1, "[Attr_" & TheSymbol & "_" & MyAttrib.ToString & "]")
                PrintLine(1, "LC=" & ssLC)
                PrintLine(1, "TH=5")
                PrintLine(1, "TW=0.5")
                PrintLine(1, "VI=1")

                ' Only the first and second stacks get a TP line, each from a different StackOnIPZ
                ' call. For example, a returned 30 gives "TP=-2,33.25,0".
                If x = 1 Then
                    PrintLine(1, "TP=-2," & ((CInt(Me.StackOnIPZ(True, False)) + ssHt)).ToString & ",0")
                ElseIf x = 2 Then
                    PrintLine(1, "TP=-2," & ((CInt(Me.StackOnIPZ(False, True)) + ssHt)).ToString & ",0")
                End If

                PrintLine(1, "AT=" & ssAtt & ElmtCtr.ToString)
                PrintLine(1, "AP=Stack")
                PrintLine(1, "AV=" & cPanel(x).PartNumber)
                PrintLine(1, "AJ=MR")
            Next x
        End If

        ' Outside tiles are written before inside tiles, so the label order follows the component
        ' order in WriteSymbol_ELE.
        For x As Short = 0 To 19
            If cTile(x).Placed Then
                If cTile(x).PanelLocation = PanelLocations.Outside Then
                    MyAttrib += 1
                    ElmtCtr += 1
                    PrintLine(1, "")
                    PrintLine(1, "[Attr_" & TheSymbol & "_" & MyAttrib.ToString & "]")
                    PrintLine(1, "LC=" & ssLC)
                    PrintLine(1, "TH=5")
                    PrintLine(1, "TW=0.5")
                    PrintLine(1, "VI=1")
                    ' Outside labels sit at x=18, and inside labels at x=56. Both are placed at
                    ' the tile's vertical midpoint from ELEText_Y_Point.
                    PrintLine(1, "TP=18," & CStr(Me.ELEText_Y_Point(x)) & ",0")
                    PrintLine(1, "AT=" & ssAtt & ElmtCtr.ToString)
                    PrintLine(1, "AP=Element")
                    PrintLine(1, "AV=" & cTile(x).PartNumber)
                    PrintLine(1, "AJ=MC")
                End If
            End If
        Next x

        For x As Short = 0 To 19
            If cTile(x).Placed Then
                If cTile(x).PanelLocation = PanelLocations.Inside Then
                    MyAttrib += 1
                    ElmtCtr += 1

                    PrintLine(1, "")
                    PrintLine(1, "[Attr_" & TheSymbol & "_" & MyAttrib.ToString & "]")
                    PrintLine(1, "LC=" & ssLC)
                    PrintLine(1, "TH=5")
                    PrintLine(1, "TW=0.5")
                    PrintLine(1, "VI=1")
                    PrintLine(1, "TP=56," & CStr(Me.ELEText_Y_Point(x)) & ",0")
                    PrintLine(1, "AT=" & ssAtt & ElmtCtr.ToString)
                    PrintLine(1, "AP=Element")
                    PrintLine(1, "AV=" & cTile(x).PartNumber)
                    PrintLine(1, "AJ=MC")
                End If
            End If
        Next x

        ' "N" means no top cap, and then no Toptrim label is written.
        If cPanel(0).TopCap <> "N" Then
            MyAttrib += 1
            ElmtCtr += 1
            PrintLine(1, "")
            PrintLine(1, "[Attr_" & TheSymbol & "_" & MyAttrib.ToString & "]")
            PrintLine(1, "LC=" & ssLC)
            PrintLine(1, "TH=5")
            PrintLine(1, "TW=0.5")
            PrintLine(1, "VI=1")
            ' The label goes 2 units above the total height, so "66" gives "TP=37,68,0". The label
            ' text must parse as an integer.
            PrintLine(1, "TP=37," & CStr(CInt(Me.lblTotalHeight.Text) + 2) & ",0")
            PrintLine(1, "AT=" & ssAtt & ElmtCtr.ToString)
            PrintLine(1, "AP=Toptrim")
            PrintLine(1, "AV=" & cPanel(0).pTopcapPN)
            PrintLine(1, "AJ=BC")
        End If

        ' The panel-type label is always written last, below the frame at y=-6.
        MyAttrib += 1
        ElmtCtr += 1
        PrintLine(1, "")
        PrintLine(1, "[Attr_" & TheSymbol & "_" & MyAttrib.ToString & "]")
        PrintLine(1, "LC=" & ssLC)
        PrintLine(1, "TH=5")
        PrintLine(1, "TW=0.5")
        PrintLine(1, "VI=1")
        PrintLine(1, "TP=37,-6,0")
        PrintLine(1, "AT=" & ssAtt & ElmtCtr.ToString)
        PrintLine(1, "AP=Type")
        PrintLine(1, "AV=" & strPanelTypeName)
        PrintLine(1, "AJ=TC")
    End Sub
    ''' <summary>
    ''' Writes one component section keyed by symbol number and component index. Every component is
    ''' written with EX=0.
    ''' </summary>
    Private Sub WriteSymbol(ByVal MyComp As Integer, ByVal iSym As Integer, ByVal SymType As String, ByVal SymName As String, _
                            ByVal LC As String, ByVal IP As String, ByVal RT As String)
        PrintLine(1, "")
        PrintLine(1, "[Comp_" & iSym & "_" & MyComp & "]")
        PrintLine(1, "CT=" & SymType)
        PrintLine(1, "LC=" & LC)
        PrintLine(1, "SN=" & SymName)
        PrintLine(1, "IP=" & IP)
        PrintLine(1, "RT=" & RT)
        PrintLine(1, "EX=0")
    End Sub
    Private Function SymbolName_ELE(ByVal pHeight As String, ByVal PT As String) As String

        ' Plain concatenation, so "30" and "FR" give "30FR".
        SymbolName_ELE = pHeight & PT
    End Function
    Private Sub WriteSymbol_ELE(ByVal theSymbol As Integer, ByVal Depth As Double, _
                                ByVal IP0 As String, ByVal RT0 As String)
        Dim LC As String = "Panel_001"
        Dim SymType As String = "BASE"
        Dim SymWidth As String = "38"
        Dim SymName As String

        Dim FrameHt As Double = 6
        Dim PlateGoBack As Double = 0.25
        Dim TotalSymbols As Integer
        Dim x As Integer
        Dim y As Integer
        Dim z As Integer
        Dim Pheight As String

        ' Starts at 1 to count the "HB" base component. It then adds one for each visible panel
        ' among cPanel(0) to cPanel(2), each placed tile, and the top cap if present. NumComp and
        ' NumAttr are both written from this count.
        TotalSymbols = 1
        For x = 0 To 2
            If cPanel(x).Visible Then TotalSymbols += 1
        Next x

        For x = 0 To 19
            If cTile(x).Placed Then TotalSymbols += 1
        Next x

        If cPanel(0).TopCap <> "N" Then TotalSymbols += 1

        PrintLine(1, "")
        PrintLine(1, "[Sym_" & theSymbol & "]")
        PrintLine(1, "NumComp=" & CStr(TotalSymbols))
        PrintLine(1, "NumAttr=" & CStr(TotalSymbols))
        PrintLine(1, "ST=ELE")
        ' PW is written empty. The W1/W2 window is fixed at -100..100 whatever the panel size.
        PrintLine(1, "PW=")
        PrintLine(1, "PD=" & CStr(Depth))
        PrintLine(1, "W1=-100,-100")
        PrintLine(1, "W2=100,100")
        PrintLine(1, "BL=" & strPanelTypeName & "_ELE")
        PrintLine(1, "IP=" & IP0)

        ' y holds the total height, which is used later for the top-trim insert point.
        y = CInt(lblTotalHeight.Text)
        ' x is reused here as the component index. The base is 1, the frame takes 2, and each
        ' later component increments x before it is written.
        x = 1

        WriteSymbol(x, theSymbol, SymType, "HB", LC, IP0, RT0)
        x += 1

        ' The frame keeps the same layer as the base.
        SymType = "Frame"
        ' LC stays the same

        If cPanel(0).Type <> cHCPanel.PanelTypes.PT_None Then
            ' The two glass types share the "FG" symbol. A type that matches no case writes no
            ' frame component.
            Select Case cPanel(0).Type
                Case cHCPanel.PanelTypes.PT_Full
                    WriteSymbol(x, theSymbol, SymType, SymbolName_ELE(cPanel(0).pHeightSTR, "FR"), LC, IP0, RT0)
                Case cHCPanel.PanelTypes.PT_Glass
                    WriteSymbol(x, theSymbol, SymType, SymbolName_ELE(cPanel(0).pHeightSTR, "FG"), LC, IP0, RT0)
                Case cHCPanel.PanelTypes.PT_Glass_NoRaceway
                    WriteSymbol(x, theSymbol, SymType, SymbolName_ELE(cPanel(0).pHeightSTR, "FG"), LC, IP0, RT0)
                Case cHCPanel.PanelTypes.PT_Open
                    WriteSymbol(x, theSymbol, SymType, SymbolName_ELE(cPanel(0).pHeightSTR, "FO"), LC, IP0, RT0)
            End Select

            If cPanel(0).StackOnCount > 0 Then
                SymType = "Stack"
                For z = 1 To cPanel(0).StackOnCount
                    ' A leading zero is stripped from the stack height, so "06" becomes "6" and
                    ' the symbol is "6FS".
                    SymName = SymbolName_ELE(CStr(IIf(cPanel(z).pHeightSTR.Substring(0, 1) = "0", cPanel(z).pHeightSTR.Substring(1, 1), cPanel(z).pHeightSTR)), "FS")
                    If z = 1 Then
                        x += 1
                        ' The stack insert point is set 0.25 (PlateGoBack) below the integer
                        ' StackOnIPZ value, so 30 gives "0,29.75,0".
                        WriteSymbol(x, theSymbol, SymType, SymName, LC, "0," + (CInt(Me.StackOnIPZ(True, False)) - PlateGoBack).ToString & ",0", RT0)
                    ElseIf z = 2 Then
                        x += 1
                        WriteSymbol(x, theSymbol, SymType, SymName, LC, "0," + (CInt(Me.StackOnIPZ(False, True)) - PlateGoBack).ToString & ",0", RT0)
                    End If
                Next z
            End If
        End If

        For z = 0 To 19 'outside must go first
            If cTile(z).Placed Then
                If cTile(z).PanelLocation = PanelLocations.Outside Then
                    x += 1
                    SymType = "Element_Outside"
                    ' Single-character heights are padded with a zero, so "8" becomes "08" and the
                    ' symbol is "08E". Replace of the whole string by "0" plus itself amounts to
                    ' that prefix.
                    Pheight = If(cTile(z).HeightSTR.Length = 1, Replace(cTile(z).HeightSTR, cTile(z).HeightSTR, "0" & cTile(z).HeightSTR), cTile(z).HeightSTR)
                    SymName = SymbolName_ELE(Pheight, "E")
                    ' Outside elements insert at x=0, and inside elements insert at x=38
                    ' (SymWidth).
                    WriteSymbol(x, theSymbol, SymType, SymName, LC, "0," & CStr(Element_Y_InsertPoint_ELE(CShort(z))) & ",0", RT0)
                End If
            End If
        Next z

        For z = 0 To 19
            If cTile(z).Placed Then
                If cTile(z).PanelLocation = PanelLocations.Inside Then
                    x += 1
                    SymType = "Element_Inside"
                    Pheight = If(cTile(z).HeightSTR.Length = 1, Replace(cTile(z).HeightSTR, cTile(z).HeightSTR, "0" & cTile(z).HeightSTR), cTile(z).HeightSTR)
                    SymName = SymbolName_ELE(Pheight, "E")

                    WriteSymbol(x, theSymbol, SymType, SymName, LC, SymWidth & "," & CStr(Element_Y_InsertPoint_ELE(CShort(z))) & ",0", RT0)
                End If
            End If
        Next z

        If cPanel(0).TopCap <> "N" Then
            SymType = "Toptrim"
            x += 1
            ' The top trim inserts 0.25 below the total height, so 66 gives "0,65.75,0".
            WriteSymbol(x, theSymbol, SymType, "TT", LC, "0," & (y - PlateGoBack).ToString & ",0", RT0)
        End If
    End Sub
    Private Function Element_Y_InsertPoint_ELE(ByVal i As Short) As Double
        'tile sits on plate, add bottom plate height to get to top of tile
        Dim ReturnValue As Double, AddBackFromTile As Double

        ' NewHeights is indexed by the tile's level and tile height, and its result must convert
        ' to Double.
        AddBackFromTile = CDbl(NewHeights(cTile(i).Level, cTile(i).TileHeight))

        If cTile(i).StackOnLevel > 0 Then
            ' With a NewHeights value of 12, the insert Y is 12.75.
            ReturnValue = AddBackFromTile + 0.75
        Else
            ReturnValue = AddBackFromTile + 0.75
        End If

        Element_Y_InsertPoint_ELE = ReturnValue
    End Function
    Private Function ELEText_Y_Point(ByVal i As Short) As Double
        Dim ReturnValue As Double
        Dim TileHeightText As Double

        ' HeightSTR must parse as a number, or CDbl throws.
        TileHeightText = CDbl(cTile(i).HeightSTR)

        ' The label is placed at the tile's midpoint. With an insert Y of 12.75 and HeightSTR "8",
        ' the result is 16.75.
        ReturnValue = Element_Y_InsertPoint_ELE(i) + (TileHeightText / 2)

        ELEText_Y_Point = ReturnValue
    End Function
#End Region

End Class
