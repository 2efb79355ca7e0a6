' Writes the panel being built on this form to a text symbol-definition file made of a [Global]
' header, numbered [Sym_n] sections and, for 2D symbols, [Attr_n_m] sections. SaveMSBFile counts
' which of the widths 24 to 60 pass WidthOK and writes one 2D and one 3D symbol per accepted
' width, stepping the width upward so each odd/even pair of symbols shares one width. A 3D symbol
' is assembled from numbered components, each opened by Component3D_Codes1 and placed by
' Component3D_Codes2 with an elevation and a 0 or 180 rotation; the component sequence depends on
' the frame type of cPanel(0). All output goes through file number 1, which the method closes
' before opening and closes again on success or error, returning True only when the whole file has
' been written.
Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

#Region " Save Process Routine "


    ''' <summary>
    ''' Returns False after a message box when no path is given or when any exception is raised, and
    ''' True once the file has been written and closed. Every PrintLine appends to the one open
    ''' output file, so the order of calls below is the order of lines in the file. The symbol loop
    ''' depends on MSBWidth starting at the smallest accepted width and advancing only after each 3D
    ''' symbol.
    ''' </summary>
    Private Function SaveMSBFile(ByVal FilePath As String) As Boolean
        Dim SymbolNum As Integer
        Dim MSBDepth As Integer
        Dim Start2D3D As String
        Dim X As Integer
        Dim MSBWidth As Integer
        Dim NumSym As Integer
        Dim ComponentsNeeded As Integer
        Dim NumAttr As Short
        Dim Code As Integer
        Dim Segment As Short
        Dim AttrNum As Short
        Dim Piece As Integer
        Dim TextLocX As Integer
        Dim TextLocY As Integer
        Dim TextRotation As Integer

        Try
            '*********************************************************************************************
            ' it is necessary to determine which tiles go where since they can be manipulated during the 
            'panel creation process.
            '*********************************************************************************************

            Call FindInsideOutsideTiles()

            '*********************************************************************************************
            ' Saves the created panel to a symbol definition file.
            '*********************************************************************************************

            If FilePath = "" Then
                MsgBox("No file path specified to save to.", MsgBoxStyle.Exclamation, "  No Save Path Specified")
                Return (False)
            End If

            '*********************************************************************************************
            ' test to see if file already exists. If it does, then delete the file
            '*********************************************************************************************
            If Dir(FilePath) <> "" Then
                ' Dir returns an empty string when nothing matches the path, so a non-empty result
                ' means an old file is there and is removed before the new one is written.
                Kill(FilePath)
            End If

            ' File number 1 is hard-coded throughout, so it is closed here before reopening.
            FileClose(1)

            FileOpen(1, FilePath, OpenMode.Output) ' open file in Output mode

            '*********************************************************************************************
            ' Determine the number of different "Width Panels" there will be depending on the total width 
            ' of the entire panel includeing the Door Dimensions if it is a Door Panel
            '*********************************************************************************************

            NumSym = 0
            ' Candidate widths are 24, 30, 36, 42, 48 and 60; 54 is skipped here and in every
            ' later width step. Example: if WidthOK accepts only 24, 30 and 36, NumSym is 3 after
            ' this loop and 6 after doubling, so symbols 1 to 6 are written.
            For Code = 24 To 60 Step 6
                If Code <> 54 Then
                    If WidthOK(ConvertWidth_Num_PWType(Code)) = True Then
                        Increase1(NumSym)
                    End If
                End If
            Next Code
            ' Each accepted width yields one 2D symbol with an odd number and one 3D symbol with
            ' an even number, so at most 12 symbols are written.
            NumSym = NumSym * 2 'Put the Symbol factor of 2 in to the NumSym Variable for each component

            ' Seeds MSBWidth with the smallest accepted width; the symbol loop then steps it
            ' upward. If no width is accepted, NumSym is 0 and nothing is written after the
            ' header.
            For Code = 24 To 60 Step 6
                If Code <> 54 Then
                    If WidthOK(ConvertWidth_Num_PWType(Code)) = True Then
                        MSBWidth = Code
                        Exit For
                    End If
                End If
            Next Code
            ' Depth is fixed at 2 for every symbol and feeds the W2 line and the component and
            ' text placement calls.
            MSBDepth = 2

            ' The [Global] header comes first, and NumSym records how many symbol numbers the loop
            ' below will use, so it must match the count computed above.
            PrintLine(1, "[Global]")
            PrintLine(1, "NumSym=" & NumSym)
            PrintLine(1, "IF=PU")
            PrintLine(1, "TY=" & Trim(cboTypes.Text))
            PrintLine(1, "MF=HAW")
            PrintLine(1, "SS=")
            PrintLine(1, "SL=-U2SMT")

            For SymbolNum = 1 To NumSym
                ' test to see if the symbol is a 2D or 3D symbol. odd numbers are 2D. Even numbers are 3D

                If SymbolNum = 1 Or SymbolNum = 3 Or SymbolNum = 5 Or SymbolNum = 7 Or SymbolNum = 9 Or SymbolNum = 11 Or SymbolNum = 13 Then
                    ' With at most 12 symbols, the odd-number test above covers every 2D symbol. A
                    ' 2D symbol declares 11 attributes, written after its body; a 3D symbol
                    ' declares none.
                    Start2D3D = "2D"
                    ComponentsNeeded = Component2D()
                    NumAttr = 11
                Else
                    Start2D3D = "3D"
                    ComponentsNeeded = Component3D()
                    NumAttr = 0
                End If

                ' The symbol body is written only while the current width is not 54 and still
                ' passes WidthOK; the attribute block further down sits outside this check and
                ' runs for every 2D symbol.
                If MSBWidth <> 54 Then
                    If WidthOK(ConvertWidth_Num_PWType(MSBWidth)) = True Then
                        PrintLine(1, "")
                        PrintLine(1, "[Sym_" & SymbolNum & "]")
                        PrintLine(1, "NumComp=" & ComponentsNeeded)
                        PrintLine(1, "NumAttr=" & NumAttr)
                        PrintLine(1, "ST=" + Start2D3D.Substring(0, 1))  ' this gets the value as a string and parses off the first character
                        PrintLine(1, "PW=" & "" & MSBWidth)
                        PrintLine(1, "PD=" & "" & MSBDepth)
                        ' W1 and W2 give two corner points; W2 grows with width and depth.
                        ' Example: width 24 and depth 2 give W2=30,17 for a non-door panel and
                        ' W2=30,41 for a door, whose second value also adds the width.
                        PrintLine(1, "W1=" & "-6" & "," & "-6")

                        If cPanel(0).pType = cU2Panel.FrameTypes.Door Then
                            PrintLine(1, "W2=" & CStr((MSBWidth + 6)) & "," & CStr((MSBDepth + 15 + MSBWidth)))
                        Else
                            PrintLine(1, "W2=" & CStr((MSBWidth + 6)) & "," & CStr((MSBDepth + 15)))
                        End If

                        ' The block name is the width followed by the trimmed type text, with -3
                        ' appended for the 3D symbol, so the two symbols of one width get distinct
                        ' names, e.g. 24 plus the type text and the same with -3.
                        If Start2D3D = "2D" Then
                            PrintLine(1, "BL=" & MSBWidth & Trim(cboTypes.Text))
                        Else
                            PrintLine(1, "BL=" & MSBWidth & Trim(cboTypes.Text) & "-3")
                        End If
                        PrintLine(1, "IP=0,0,0")  ' Default is always 0,0,0
                        ' X is used to sequence through the symbols inside the MSB file. Symbol must be in some type of sequence.
                        X = 1

                        'begin the symbol printing. This should result in the correct number of symbols being printed.
                        If Start2D3D = "2D" Then
                            ' The 2D body is written in three parts in this order: the codes from
                            ' Component2D_Codes, then the LC and SN lines, then
                            ' Component2D_Codes2.
                            Call Component2D_Codes(SymbolNum, ComponentsNeeded, Start2D3D)

                            '*************************************************************************************
                            ' change for version 4.1.6 so we can build an irregular faced panel. This code
                            ' chnages the layer color as needed for irregular panel faces
                            '*************************************************************************************

                            PrintLine(1, "LC=" + LayerColor_BasePanel(cPanel(0).pType))

                            PrintLine(1, "SN=" + Symbol2DName_Base(MSBWidth))
                            Call Component2D_Codes2()


                        Else
                            ' Opens component 1 of the 3D symbol. Every later component repeats
                            ' the same frame: X is advanced, Component3D_Codes1 is called with the
                            ' new X, the CT, LC and SN lines follow, and Component3D_Codes2 places
                            ' it with an elevation and a rotation, where 180 puts it on the
                            ' outside face and 0 on the inside.
                            Call Component3D_Codes1(SymbolNum, X)


                            ' For a door, component 1 is the door panel itself and no raceway is
                            ' written; each other frame type below calls RaceWay3D_Codes for
                            ' component 1 and then adds its own numbered components.
                            If cPanel(0).pType = cU2Panel.FrameTypes.Door Then
                                PrintLine(1, "CT=" + Start2D3D + " Door")
                                PrintLine(1, "LC=" + "UTOO3_" + LayerColor_BasePanel(cPanel(0).pType))
                                PrintLine(1, "SN=" + SymbolName3D_Panel(MSBWidth, cU2Panel.FrameTypes.Door, False))
                                Call Component3D_Codes2(MSBWidth, MSBDepth, 0, 0)

                            ElseIf cPanel(0).pType = cU2Panel.FrameTypes.Glazed Then
                                Call RaceWay3D_Codes(Start2D3D, MSBWidth, MSBDepth)

                                ' now make sure we increase the subpanel factor and print the codes for the Glazed Base Frame
                                Increase1(X)
                                ' Glazed panels add two components after the raceway, a base and a
                                ' glazed frame, both at elevation 4 and rotation 0; only the last
                                ' SymbolName3D_Panel argument sets their symbol names apart.
                                Call Component3D_Codes1(SymbolNum, X)
                                PrintLine(1, "CT=" + Start2D3D + " Glazed Base")
                                PrintLine(1, "LC=" + "UTOO3_GLZCLR-111")
                                PrintLine(1, "SN=" + SymbolName3D_Panel(MSBWidth, cU2Panel.FrameTypes.Glazed, False))
                                Call Component3D_Codes2(MSBWidth, MSBDepth, 4, 0)

                                ' now remaining 2 3d panels
                                Increase1(X)
                                Call Component3D_Codes1(SymbolNum, X)
                                PrintLine(1, "CT=" + Start2D3D + " Glazed")
                                PrintLine(1, "LC=" + "UTOO3_GLZCLR-111")
                                PrintLine(1, "SN=" + SymbolName3D_Panel(MSBWidth, cU2Panel.FrameTypes.Glazed, True))
                                Call Component3D_Codes2(MSBWidth, MSBDepth, 4, 0)

                            ElseIf cPanel(0).pType = cU2Panel.FrameTypes.Monolithic Then
                                ' Monolithic, Laminate and FullHeight share one order: raceway,
                                ' base frame, inside tiles at rotation 0, then outside tiles at
                                ' rotation 180, with the tile layers coloured from Insidepanel(0)
                                ' and Outsidepanel(0) respectively.
                                Call RaceWay3D_Codes(Start2D3D, MSBWidth, MSBDepth)

                                ' now make sure we increase the subpanel factor and print the codes for the Monolithic Base Frames
                                Increase1(X)
                                Call Component3D_Codes1(SymbolNum, X)
                                PrintLine(1, "CT=" + Start2D3D + " Monolithic Base Frame")
                                PrintLine(1, "LC=" + "UTOO3_" + LayerColor_BasePanel(cPanel(0).pType))
                                PrintLine(1, "SN=" + SymbolName3D_Panel(MSBWidth, cU2Panel.FrameTypes.Monolithic, False))
                                Call Component3D_Codes2(MSBWidth, MSBDepth, 4, 0)

                                ' now print the Inside (Interior) Tiles
                                Increase1(X)
                                Call Component3D_Codes1(SymbolNum, X)
                                PrintLine(1, "CT=" + Start2D3D + " Inside Monolithic")
                                ' The layer name is UTOO3_, the colour label, a dash and the ACAD
                                ' colour, both taken from the inside panel's back colour.
                                PrintLine(1, "LC=" + "UTOO3_" + FindColorLabel(Insidepanel(0).BackColor) + "-" + cColor.FindACAD_Color(Insidepanel(0).BackColor))
                                PrintLine(1, "SN=" + SymbolName3D_Tiles(MSBWidth, cPanel(0).pPanelHeight, U2PAD.TileTypes.Fabric_Base))
                                Call Component3D_Codes2(MSBWidth, MSBDepth, 4, 0)

                                ' now print the Outside (Exterior) Tiles
                                Increase1(X)
                                Call Component3D_Codes1(SymbolNum, X)
                                PrintLine(1, "CT=" + Start2D3D + " Outside Monolithic")
                                PrintLine(1, "LC=" + "UTOO3_" + FindColorLabel(Outsidepanel(0).BackColor) + "-" + cColor.FindACAD_Color(Outsidepanel(0).BackColor))
                                PrintLine(1, "SN=" + SymbolName3D_Tiles(MSBWidth, cPanel(0).pPanelHeight, U2PAD.TileTypes.Fabric_Base))
                                Call Component3D_Codes2(MSBWidth, MSBDepth, 4, 180)

                            ElseIf cPanel(0).pType = cU2Panel.FrameTypes.Laminate Then
                                Call RaceWay3D_Codes(Start2D3D, MSBWidth, MSBDepth)

                                ' now make sure we increase the subpanel factor and print the codes for the Laminate Base Frames
                                Increase1(X)
                                Call Component3D_Codes1(SymbolNum, X)
                                PrintLine(1, "CT=" + Start2D3D + " Laminate Base Frame")
                                PrintLine(1, "LC=" + "UTOO3_" + LayerColor_BasePanel(cPanel(0).pType))
                                PrintLine(1, "SN=" + SymbolName3D_Panel(MSBWidth, cU2Panel.FrameTypes.Laminate, False))
                                Call Component3D_Codes2(MSBWidth, MSBDepth, 4, 0)

                                ' now print the Inside (Interior) Tiles
                                Increase1(X)
                                Call Component3D_Codes1(SymbolNum, X)
                                PrintLine(1, "CT=" + Start2D3D + " Inside Laminate")
                                PrintLine(1, "LC=" + "UTOO3_" + FindColorLabel(Insidepanel(0).BackColor) + "-" + cColor.FindACAD_Color(Insidepanel(0).BackColor))
                                PrintLine(1, "SN=" + SymbolName3D_Tiles(MSBWidth, cPanel(0).pPanelHeight, U2PAD.TileTypes.Fabric_Base))
                                Call Component3D_Codes2(MSBWidth, MSBDepth, 4, 0)

                                ' now print the Outside (Exterior) Tiles
                                Increase1(X)
                                Call Component3D_Codes1(SymbolNum, X)
                                PrintLine(1, "CT=" + Start2D3D + " Outside Laminate")
                                PrintLine(1, "LC=" + "UTOO3_" + FindColorLabel(Outsidepanel(0).BackColor) + "-" + cColor.FindACAD_Color(Outsidepanel(0).BackColor))
                                PrintLine(1, "SN=" + SymbolName3D_Tiles(MSBWidth, cPanel(0).pPanelHeight, U2PAD.TileTypes.Fabric_Base))
                                Call Component3D_Codes2(MSBWidth, MSBDepth, 4, 180)

                            ElseIf cPanel(0).pType = cU2Panel.FrameTypes.FullHeight Then
                                Call RaceWay3D_Codes(Start2D3D, MSBWidth, MSBDepth)

                                ' now make sure we increase the subpanel factor and print the codes for the Full_Height Base Frames
                                Increase1(X)
                                Call Component3D_Codes1(SymbolNum, X)
                                PrintLine(1, "CT=" + Start2D3D + " FullHeight Base")
                                PrintLine(1, "LC=" + "UTOO3_" + LayerColor_BasePanel(cPanel(0).pType))
                                PrintLine(1, "SN=" + SymbolName3D_Panel(MSBWidth, cU2Panel.FrameTypes.FullHeight, False))
                                Call Component3D_Codes2(MSBWidth, MSBDepth, 4, 0)

                                ' now print the Inside (Interior) Tiles
                                Increase1(X)
                                Call Component3D_Codes1(SymbolNum, X)
                                PrintLine(1, "CT=" + Start2D3D + " Inside FH Insert")
                                PrintLine(1, "LC=" + "UTOO3_" + FindColorLabel(Insidepanel(0).BackColor) + "-" + cColor.FindACAD_Color(Insidepanel(0).BackColor))
                                PrintLine(1, "SN=" + SymbolName3D_Tiles(MSBWidth, cPanel(0).pPanelHeight, U2PAD.TileTypes.Fabric_Base))
                                Call Component3D_Codes2(MSBWidth, MSBDepth, 4, 0)

                                ' now print the Outside (Exterior) Tiles
                                Increase1(X)
                                Call Component3D_Codes1(SymbolNum, X)
                                PrintLine(1, "CT=" + Start2D3D + " Outside FH Insert")
                                PrintLine(1, "LC=" + "UTOO3_" + FindColorLabel(Outsidepanel(0).BackColor) + "-" + cColor.FindACAD_Color(Outsidepanel(0).BackColor))
                                PrintLine(1, "SN=" + SymbolName3D_Tiles(MSBWidth, cPanel(0).pPanelHeight, U2PAD.TileTypes.Fabric_Base))
                                Call Component3D_Codes2(MSBWidth, MSBDepth, 4, 180)


                            ElseIf cPanel(0).pType = cU2Panel.FrameTypes.Segmented Then
                                Call RaceWay3D_Codes(Start2D3D, MSBWidth, MSBDepth)

                                ' now make sure we increase the subpanel factor and print the codes for the Segmented Base Frames
                                Increase1(X)
                                Call Component3D_Codes1(SymbolNum, X)
                                PrintLine(1, "CT=" + Start2D3D + " Segmented Base")
                                ' Unlike the other base frames, this layer name has the outside
                                ' panel's ACAD colour appended directly after the base layer
                                ' colour, with no dash between.
                                PrintLine(1, "LC=" + "UTOO3_" + LayerColor_BasePanel(cPanel(0).pType) & cColor.FindACAD_Color(Outsidepanel(0).BackColor))
                                PrintLine(1, "SN=" + SymbolName3D_Panel(MSBWidth, cU2Panel.FrameTypes.Segmented, False))
                                Call Component3D_Codes2(MSBWidth, MSBDepth, 4, 0)

                                ' this section prints the Segmented Frame Center that contains the tack path strip
                                Increase1(X)
                                Call Component3D_Codes1(SymbolNum, X)
                                ' The segmented frame is stacked from inserts: a 28 insert at
                                ' elevation 4, then 16 and 8 inserts chosen by panel height, each
                                ' placed at the top of the one below. The same stack is written
                                ' twice, first at rotation 0 and then at 180.
                                Call Component3D_Codes_28Insert(Start2D3D, MSBWidth)
                                Call Component3D_Codes2(MSBWidth, MSBDepth, 4, 0)

                                ' Elevations add up from 4: 4 plus 28 gives 32 for the first
                                ' height insert, and each 16 insert raises the next by 16. Example
                                ' for PH_72: 16 inserts at 32 and 48, then the 8 insert at 64,
                                ' topping out at 72. A height not listed here gets nothing beyond
                                ' the 28 insert.
                                Select Case cPanel(0).pPanelHeight
                                    Case cU2Panel.PanelHeights.PH_40
                                        Increase1(X)
                                        Call Component3D_Codes1(SymbolNum, X)
                                        Call Component3D_Codes_8Insert(Start2D3D, MSBWidth)
                                        Call Component3D_Codes2(MSBWidth, MSBDepth, 32, 0)

                                    Case cU2Panel.PanelHeights.PH_48
                                        Increase1(X)
                                        Call Component3D_Codes1(SymbolNum, X)
                                        Call Component3D_Codes_16Insert(Start2D3D, MSBWidth)
                                        Call Component3D_Codes2(MSBWidth, MSBDepth, 32, 0)

                                    Case cU2Panel.PanelHeights.PH_56
                                        'add a 48 segment
                                        Increase1(X)
                                        Call Component3D_Codes1(SymbolNum, X)
                                        Call Component3D_Codes_16Insert(Start2D3D, MSBWidth)
                                        Call Component3D_Codes2(MSBWidth, MSBDepth, 32, 0)

                                        ' add an 8 segment
                                        Increase1(X)
                                        Call Component3D_Codes1(SymbolNum, X)
                                        Call Component3D_Codes_8Insert(Start2D3D, MSBWidth)
                                        Call Component3D_Codes2(MSBWidth, MSBDepth, 48, 0)

                                    Case cU2Panel.PanelHeights.PH_64
                                        ' add two 48 segments
                                        For Segment = 1 To 2
                                            Increase1(X)
                                            Call Component3D_Codes1(SymbolNum, X)
                                            Call Component3D_Codes_16Insert(Start2D3D, MSBWidth)
                                            ' Segment 1 lands at 32 and segment 2 at 48, so the
                                            ' stacked inserts do not overlap.
                                            Call Component3D_Codes2(MSBWidth, MSBDepth, 32 + ((Segment - 1) * 16), 0)
                                        Next Segment

                                    Case cU2Panel.PanelHeights.PH_72
                                        ' add two 48 Segments
                                        For Segment = 1 To 2
                                            Increase1(X)
                                            Call Component3D_Codes1(SymbolNum, X)
                                            Call Component3D_Codes_16Insert(Start2D3D, MSBWidth)
                                            Call Component3D_Codes2(MSBWidth, MSBDepth, 32 + ((Segment - 1) * 16), 0)
                                        Next Segment
                                        ' add one 8 Segment
                                        Increase1(X)
                                        Call Component3D_Codes1(SymbolNum, X)
                                        Call Component3D_Codes_8Insert(Start2D3D, MSBWidth)
                                        Call Component3D_Codes2(MSBWidth, MSBDepth, 64, 0)
                                    Case cU2Panel.PanelHeights.PH_80
                                        ' add three 48 Segments
                                        For Segment = 1 To 3
                                            Increase1(X)
                                            Call Component3D_Codes1(SymbolNum, X)
                                            Call Component3D_Codes_16Insert(Start2D3D, MSBWidth)
                                            Call Component3D_Codes2(MSBWidth, MSBDepth, 32 + ((Segment - 1) * 16), 0)
                                        Next Segment

                                End Select

                                ' The outside stack starts again at elevation 4 with rotation 180
                                ' and mirrors the inside stack component for component, so the two
                                ' Select Case blocks must be kept in step when a height is added
                                ' or changed.
                                Increase1(X)
                                Call Component3D_Codes1(SymbolNum, X)
                                Call Component3D_Codes_28Insert(Start2D3D, MSBWidth)
                                Call Component3D_Codes2(MSBWidth, MSBDepth, 4, 180)

                                Select Case cPanel(0).pPanelHeight

                                    Case cU2Panel.PanelHeights.PH_40
                                        Increase1(X)
                                        Call Component3D_Codes1(SymbolNum, X)
                                        Call Component3D_Codes_8Insert(Start2D3D, MSBWidth)
                                        Call Component3D_Codes2(MSBWidth, MSBDepth, 32, 180)

                                    Case cU2Panel.PanelHeights.PH_48
                                        Increase1(X)
                                        Call Component3D_Codes1(SymbolNum, X)
                                        Call Component3D_Codes_16Insert(Start2D3D, MSBWidth)
                                        Call Component3D_Codes2(MSBWidth, MSBDepth, 32, 180)

                                    Case cU2Panel.PanelHeights.PH_56
                                        Increase1(X)
                                        Call Component3D_Codes1(SymbolNum, X)
                                        Call Component3D_Codes_16Insert(Start2D3D, MSBWidth)
                                        Call Component3D_Codes2(MSBWidth, MSBDepth, 32, 180)

                                        ' add an 8 segment 
                                        Increase1(X)
                                        Call Component3D_Codes1(SymbolNum, X)
                                        Call Component3D_Codes_8Insert(Start2D3D, MSBWidth)
                                        Call Component3D_Codes2(MSBWidth, MSBDepth, 48, 180)

                                    Case cU2Panel.PanelHeights.PH_64
                                        ' add two 48 Segments
                                        For Segment = 1 To 2
                                            Increase1(X)
                                            Call Component3D_Codes1(SymbolNum, X)
                                            Call Component3D_Codes_16Insert(Start2D3D, MSBWidth)
                                            Call Component3D_Codes2(MSBWidth, MSBDepth, 32 + ((Segment - 1) * 16), 180)
                                        Next Segment

                                    Case cU2Panel.PanelHeights.PH_72
                                        ' add two 48 Segments
                                        For Segment = 1 To 2
                                            Increase1(X)
                                            Call Component3D_Codes1(SymbolNum, X)
                                            Call Component3D_Codes_16Insert(Start2D3D, MSBWidth)
                                            Call Component3D_Codes2(MSBWidth, MSBDepth, 32 + ((Segment - 1) * 16), 180)
                                        Next Segment

                                        Increase1(X)
                                        Call Component3D_Codes1(SymbolNum, X)
                                        Call Component3D_Codes_8Insert(Start2D3D, MSBWidth)
                                        Call Component3D_Codes2(MSBWidth, MSBDepth, 64, 180)

                                    Case cU2Panel.PanelHeights.PH_80
                                        For Segment = 1 To 3
                                            Increase1(X)
                                            Call Component3D_Codes1(SymbolNum, X)
                                            Call Component3D_Codes_16Insert(Start2D3D, MSBWidth)
                                            Call Component3D_Codes2(MSBWidth, MSBDepth, 32 + ((Segment - 1) * 16), 180)
                                        Next Segment

                                End Select

                            ElseIf cPanel(0).pType = cU2Panel.FrameTypes.Core Then
                                ' Core panels add only a base frame after the raceway, at
                                ' elevation 4.
                                Call RaceWay3D_Codes(Start2D3D, MSBWidth, MSBDepth)

                                ' print the Core Base Frame 
                                Increase1(X)
                                Call Component3D_Codes1(SymbolNum, X)
                                PrintLine(1, "CT=" + Start2D3D + " Core Base")
                                PrintLine(1, "LC=" + "UTOO3_" + LayerColor_BasePanel(cPanel(0).pType))
                                PrintLine(1, "SN=" + SymbolName3D_Panel(MSBWidth, cU2Panel.FrameTypes.Core, False))
                                Call Component3D_Codes2(MSBWidth, MSBDepth, 4, 0)
                            End If

                            'Print Outside Pieces
                            For Piece = 1 To 4
                                ' Each visible add-on piece from 1 to 4 is stacked above the
                                ' panel: its elevation is the numeric panel height plus 16 for
                                ' each piece number before it. Example: if the height converts to
                                ' 48, piece 1 sits at 48 and piece 3 at 80. A hidden piece is
                                ' skipped but does not move the later pieces down.
                                If Outsidepanel(Piece).Visible = True Then
                                    Increase1(X)
                                    Call Component3D_Codes1(SymbolNum, X)
                                    PrintLine(1, "CT=" + Start2D3D + " Add-On")
                                    PrintLine(1, "LC=UTOO3_" + LayerColor3D_AddOn(Piece))
                                    PrintLine(1, "SN=" + SymbolName3D_StackPanel(MSBWidth, Piece))
                                    Call Component3D_Codes2(MSBWidth, MSBDepth, cmm.ConvertStrToInt(ConvertPanelHeight_Str(cPanel(0).pPanelHeight)) + ((Piece - 1) * 16), 0)
                                End If
                            Next Piece

                            ' The top cap is placed at the panel's total height, and its symbol
                            ' name embeds the width, e.g. width 24 gives -U2__24T_3.
                            Increase1(X)
                            Call Component3D_Codes1(SymbolNum, X)
                            PrintLine(1, "CT=" + Start2D3D + " Top Cap")
                            PrintLine(1, "LC=UTOO3_TOPCAP-224")
                            PrintLine(1, "SN=-U2__" & MSBWidth & "T_3")
                            Call Component3D_Codes2(MSBWidth, MSBDepth, cPanel(0).pPanelTotalHeight, 0)

                            For Piece = 1 To 9

                                ' Tile slots 1 to 9 are checked on both faces through
                                ' FoundInside/FoundOutside and the TileInside/TileOutside indexes,
                                ' which the FindInsideOutsideTiles call at the start is there to
                                ' refresh. An inside tile is also skipped when its type is
                                ' None_PT; the outside test has no type check. Each tile is placed
                                ' at its own TileBottom.
                                If FoundInside(Piece) = True And Not (cTile(TileInside(Piece)).Type = U2PAD.TileTypes.None_PT) Then
                                    Increase1(X)
                                    Call Component3D_Codes1(SymbolNum, X)
                                    PrintLine(1, "CT=" + Start2D3D + " In_Tile_" & CStr(Piece))
                                    PrintLine(1, "LC=UTOO3_" + FindColorLabel(cTile(TileInside(Piece)).ButtonColor) + "-" + cTile(TileInside(Piece)).ACADColor)
                                    PrintLine(1, "SN=" + SymbolName3D_Tiles(MSBWidth, cTile(TileInside(Piece)).TileHeight, cTile(TileInside(Piece)).Type))
                                    Call Component3D_Codes2(MSBWidth, MSBDepth, cTile(TileInside(Piece)).TileBottom, 0) ' moves the 3D Tiles to their specific height)
                                End If

                                If FoundOutside(Piece) = True Then
                                    Increase1(X)
                                    Call Component3D_Codes1(SymbolNum, X)
                                    PrintLine(1, "CT=" + Start2D3D + " Out_Tile_" & CStr(Piece))
                                    PrintLine(1, "LC=UTOO3_" + FindColorLabel(cTile(TileOutside(Piece)).ButtonColor) + "-" + cTile(TileOutside(Piece)).ACADColor)
                                    PrintLine(1, "SN=" + SymbolName3D_Tiles(MSBWidth, cTile(TileOutside(Piece)).TileHeight, cTile(TileOutside(Piece)).Type))
                                    Call Component3D_Codes2(MSBWidth, MSBDepth, cTile(TileOutside(Piece)).TileBottom, 180)  'moves the 3D tile to it's specific height and to Outside Face
                                End If
                            Next Piece

                            ' The width moves on only after a 3D symbol, so the next 2D/3D pair
                            ' uses the next width. Example: 48 becomes 54, which is replaced by
                            ' 60; at 60 the width stays unchanged.
                            If MSBWidth < 60 Then  'advance to the next panel width
                                MSBWidth = MSBWidth + 6
                                If MSBWidth = 54 Then
                                    MSBWidth = 60
                                End If
                            End If
                        End If
                    End If

                    ' The 11 attribute sections follow the 2D symbol body and use the same
                    ' MSBWidth, since the width has not advanced yet for this pair.
                    If Start2D3D = "2D" Then
                        For AttrNum = 1 To 11
                            PrintLine(1, "")
                            PrintLine(1, "[Attr_" & SymbolNum & "_" & AttrNum & "]")
                            ' Attributes 1, 2 and 4 to 11 are written invisible (VI=0) on their
                            ' own layers; only attribute 3 is visible, with a text height of 6.
                            If AttrNum = 1 Or AttrNum = 2 Then
                                PrintLine(1, "LC=Specattr-003")
                                PrintLine(1, "TH=0.5")
                                PrintLine(1, "TW=0.625")
                                PrintLine(1, "VI=0")
                            ElseIf AttrNum = 3 Then
                                PrintLine(1, "LC=Pnltext_221-007")
                                PrintLine(1, "TH=6")
                                PrintLine(1, "TW=0.5")
                                PrintLine(1, "VI=1")
                            Else
                                PrintLine(1, "LC=Conattr-007")
                                PrintLine(1, "TH=0.25")
                                PrintLine(1, "TW=0.625")
                                PrintLine(1, "VI=0")
                            End If

                            '******************************************************************************************
                            ' use these to found values as a starting point for the MSB attribute locations
                            Dim TP1 As String
                            ' These Dims sit inside the loop with no initializer, so VB.NET keeps
                            ' their values from the previous pass; AT1 to AJ1 are cleared below
                            ' before each FindAttribute call so one attribute's text cannot carry
                            ' into the next.
                            Dim AT1 As String
                            Dim AP1 As String
                            Dim AV1 As String
                            Dim AJ1 As String

                            ' Position and rotation are zeroed before TextPlacementLocation so an
                            ' attribute it leaves unset is written as TP=0,0,0 rather than with
                            ' the previous attribute's values.
                            TextLocX = 0
                            TextLocY = 0
                            TextRotation = 0
                            Call TextPlacementLocation(AttrNum, MSBWidth, MSBDepth, TextLocX, TextLocY, TextRotation)
                            ' really need to add in some fine tuning to this section
                            TP1 = Trim(CStr(TextLocX)) + "," + Trim(CStr(TextLocY)) + "," + Trim(CStr(TextRotation))
                            ' TP joins X, Y and rotation with commas, e.g. values 12, 4 and 90
                            ' give TP=12,4,90.
                            PrintLine(1, "TP=" & TP1)
                            '*******************************************************************************************

                            AT1 = ""
                            AP1 = ""
                            AV1 = ""
                            AJ1 = ""
                            ' The four strings passed to FindAttribute with the attribute number
                            ' and width are written as AT, AP, AV and AJ in that order.
                            Call FindAttribute(AttrNum, AT1, AP1, AV1, AJ1, MSBWidth)

                            PrintLine(1, "AT=" & AT1)
                            PrintLine(1, "AP=" & AP1)
                            PrintLine(1, "AV=" & AV1)
                            PrintLine(1, "AJ=" & AJ1)
                        Next AttrNum
                    End If
                End If
            Next SymbolNum

            ' Closing the file here flushes the output before success is reported.
            FileClose(1)
            ' Lets the form process pending messages before the caller receives True.
            Application.DoEvents()

            Return (True)

        Catch ex As Exception

            ' Any failure raised in the Try block, including one from a called routine, ends here;
            ' the message is built from the Err object, which VB.NET fills from the caught
            ' exception.
            MsgBox(Err.Source & " encountered the following error:" & vbCr & vbCr & "Error Number = " & Err.Number & vbCr & _
"Error Description = " & Err.Description & vbCr & "Error Line = " & Erl, MsgBoxStyle.Exclamation, "  Error" & "  -  " & Err.Description)
            Err.Clear()
            ' Closing file 1 here releases it so the next save can open the same file number;
            ' whatever lines were written before the failure stay in the file.
            FileClose(1)
            ' The cursor is reset to the default only on this error path, and False tells the
            ' caller the save did not finish.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Return (False)

        End Try

    End Function

#End Region

End Class
