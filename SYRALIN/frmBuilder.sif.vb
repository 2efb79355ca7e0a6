' Exports the current layout as a line-based text file: three header lines, then one five-line
' record (PN part number, MC, QT quantity, TG tag, GC) per item. SaveSIF opens the file and drives
' a fixed section order: horizontal cases, then verticals, then either file-enclosure backers and
' drawers or workwall backers, shelves, shelf backers and sliding doors. The part numbers come
' from Find* functions that join fixed prefixes with code fragments from the PN_* helpers. All of
' them read the form's shared state, chiefly _FileCase, _Shelf, _Drawer, PatternType, NewHeight
' and NewDepth. WriteSuspendedShelfToSIF writes to the StreamWriter that SaveSIF already holds
' open.
Imports System.IO

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Export to SIF"

    ''' <summary>
    ''' Writes every record to filename through one StreamWriter that is opened before the Try. When
    ''' CaseCount is 0, only the three header lines are written, because every section below sits
    ''' inside the CaseCount &gt; 0 block.
    ''' </summary>
    Private Sub SaveSIF(ByVal filename As String)
        Dim fs_SIF As FileStream
        Dim sw_SIF As StreamWriter

        Dim iBase As Short
        Dim iShelf As Short
        Dim stPattern As String

        ' FileMode.Create replaces any existing file with this name, so each save rewrites the
        ' whole export rather than appending to it.
        fs_SIF = New FileStream(filename, FileMode.Create, FileAccess.Write)
        sw_SIF = New StreamWriter(fs_SIF)

        ' The prefix keeps its trailing space so that a horizontal tag reads as "FE " or "WW "
        ' followed directly by the subtype string.
        If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
            stPattern = "FE "
        Else : stPattern = "WW "
        End If

        Try
            With sw_SIF
                .WriteLine("ST=ProjectConfigurator for Zalvovex Patterns - " & ProjectName)

                ' ToShortDateString and ToShortTimeString follow the current culture, so the text
                ' of the DT and TM lines depends on the machine's regional settings.
                .WriteLine("DT=" & System.DateTime.Today.ToShortDateString)
                .WriteLine("TM=" & System.DateTime.Now.ToShortTimeString)
                If CaseCount > 0 Then
                    ' Only slots below CaseCount are scanned here. Unplaced slots are skipped. The
                    ' part number is the one already stored on the case and is not built in this
                    ' file.
                    For iBase = 0 To CaseCount - 1
                        If _FileCase(iBase).Placed Then
                            .WriteLine("PN=" & _FileCase(iBase).HorizontalTypePartnumber)
                            .WriteLine("MC=HPT")
                            .WriteLine("QT=" & "1")
                            .WriteLine("TG=" & stPattern & Patterns.ConverteSubtypeToString(_FileCase(iBase).HorizontalType))
                            .WriteLine("GC=")
                        End If
                    Next iBase
                    ' Vertical records are written only when more than one case exists. This loop
                    ' scans the fixed slots 0 to 9 rather than stopping at CaseCount.
                    If CaseCount > 1 Then
                        For iBase = 0 To 9
                            If _FileCase(iBase).Placed Then
                                ' A case with LeftVertical gets an extra left-vertical record
                                ' ahead of its own vertical. For example, two placed cases where
                                ' only the first has LeftVertical set produce three vertical
                                ' records.
                                If _FileCase(iBase).LeftVertical Then
                                    ' Passing True makes FindPartnumber_Vertical treat the part as
                                    ' VT_Left. It then uses the left leg material and appends "L",
                                    ' whatever the case's own VerticalType is.
                                    .WriteLine("PN=" & FindPartnumber_Vertical(iBase, True))
                                    .WriteLine("MC=HPT")
                                    .WriteLine("QT=1")
                                    .WriteLine("TG=" & Patterns.ConverteVerticalToString(clsPatterns.VerticalTypes.VT_Left))
                                    .WriteLine("GC=")
                                End If
                                .WriteLine("PN=" & FindPartnumber_Vertical(iBase))
                                .WriteLine("MC=HPT")
                                .WriteLine("QT=1")
                                .WriteLine("TG=" & Patterns.ConverteVerticalToString(_FileCase(iBase).VerticalType))
                                .WriteLine("GC=")
                            End If
                        Next iBase
                    End If

                    ' Everything after the verticals depends on the pattern type. File enclosures
                    ' get backers and drawers, and any other pattern type gets backers and the
                    ' shelf sections.
                    If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                        'if Filing Units and Drawers
                        'there are backers needed for the fe case
                        For iBase = 0 To 9
                            ' A backer record is written only for placed cases whose FEBacker is
                            ' set, which is also the only case in which FindPartnumber_Backer
                            ' returns a non-empty file-enclosure number.
                            If _FileCase(iBase).Placed Then
                                If _FileCase(iBase).FEBacker <> clsFileEnclosure.Backers.None Then
                                    .WriteLine("PN=" & FindPartnumber_Backer(iBase))
                                    .WriteLine("MC=HPT")
                                    .WriteLine("QT=1")
                                    .WriteLine("TG=FE BACKER")
                                    .WriteLine("GC=")
                                End If
                            End If
                        Next iBase
                        If CaseCount > 1 Then
                            ' letteral files
                            If DrawerCount > 0 Then
                                ' Drawers are exported only when there is more than one case and
                                ' DrawerCount is positive. All 20 drawer slots are scanned, and
                                ' each record uses the part number and quantity stored on the
                                ' drawer.
                                For iBase = 0 To 19
                                    If _Drawer(iBase).Placed Then
                                        .WriteLine("PN=" & _Drawer(iBase).Partnumber)
                                        .WriteLine("MC=HPT")
                                        .WriteLine("QT=" & _Drawer(iBase).Quantity)
                                        .WriteLine("TG=" & "Letteral Files")
                                        .WriteLine("GC=")
                                    End If
                                Next iBase
                            End If
                        End If
                    Else ' pattern types is workwall
                        ' there is a backer on the back if any of the workwall cases
                        For iBase = 0 To 9
                            If _FileCase(iBase).Placed Then
                                ' Mirrors the file-enclosure backer loop but tests WWBacker, so
                                ' FindPartnumber_Backer takes its workwall branch here.
                                If _FileCase(iBase).WWBacker <> clsWorkwall.WorkwallBackers.None Then
                                    .WriteLine("PN=" & FindPartnumber_Backer(iBase))
                                    .WriteLine("MC=HPT")
                                    .WriteLine("QT=1")
                                    .WriteLine("TG=WW BACKER")
                                    .WriteLine("GC=")
                                End If
                            End If
                        Next iBase

                        ' Shelves are written in four passes: suspended shelves per case and side,
                        ' then the other shelf types, then suspended-shelf backers, then sliding
                        ' doors.
                        If ShelfCount > 0 Then
                            ' always export suspended shelves first, 
                            ' then the rest of the shelves in the next code block
                            For iBase = 0 To CaseCount - 1
                                If _FileCase(iBase).Placed Then
                                    ' The first placed shelf among slots 0 to 39 that is tied to
                                    ' this case on side 1 triggers one suspended-shelf write, and
                                    ' Exit For stops further matches. Each case therefore yields
                                    ' at most one side-1 entry, and its style comes from the case,
                                    ' not the shelf.
                                    For iShelf = 0 To 39
                                        If _Shelf(iShelf).Placed And
                                        _Shelf(iShelf).BaseCaseIndex = iBase And
                                        _Shelf(iShelf).Side = 1 Then
                                            ' Trim removes surrounding spaces from the stored
                                            ' style so that it can equal one of the exact Case
                                            ' strings in WriteSuspendedShelfToSIF. A style that
                                            ' still matches no case writes nothing.
                                            WriteSuspendedShelfToSIF(iBase, iShelf,
                                                                     Trim(_FileCase(iBase).SuspendedShelfStyle_side1), sw_SIF)
                                            Exit For
                                        End If
                                    Next iShelf
                                    ' side 2
                                    For iShelf = 0 To 39
                                        ' Same single-match rule as side 1, using the case's
                                        ' side-2 style.
                                        If _Shelf(iShelf).Placed And
                                            _Shelf(iShelf).BaseCaseIndex = iBase And
                                            _Shelf(iShelf).Side = 2 Then
                                            WriteSuspendedShelfToSIF(iBase, iShelf,
                                                                     Trim(_FileCase(iBase).SuspendedShelfStyle_side2), sw_SIF)
                                            Exit For
                                        End If
                                    Next iShelf
                                End If
                            Next iBase
                            For iShelf = 0 To 39
                                ' Each placed shelf that is neither suspended nor None gets its
                                ' own record, using the part number stored on the shelf and a tag
                                ' from its shelf type.
                                If _Shelf(iShelf).Placed And
                                    Not (_Shelf(iShelf).ShelfType = ctlShelves.ShelfTypes.suspended_shelf) And
                                    Not _Shelf(iShelf).ShelfType = ctlShelves.ShelfTypes.None Then
                                    .WriteLine("PN=" & _Shelf(iShelf).Partnumber)
                                    .WriteLine("MC=HPT")
                                    .WriteLine("QT=1")
                                    .WriteLine("TG=" & Workwall.ConverteShelfTypetoString(_Shelf(iShelf).ShelfType))
                                    .WriteLine("GC=")
                                End If
                            Next iShelf

                            'suspended shelf backers
                            For iShelf = 0 To 39
                                ' Only suspended shelves carry a backer record. Its part number is
                                ' built from the shelf slot index by
                                ' FindPartnumber_SuspendedBacker.
                                If _Shelf(iShelf).Placed And
                                    Not (_Shelf(iShelf).ShelfBacker = ctlShelves.ShelfBackers.None) And
                                    _Shelf(iShelf).ShelfType = ctlShelves.ShelfTypes.suspended_shelf Then
                                    .WriteLine("PN=" & FindPartnumber_SuspendedBacker(iShelf))
                                    .WriteLine("MC=HPT")
                                    .WriteLine("QT=1")
                                    .WriteLine("TG=" & "Shelf Backer")
                                    .WriteLine("GC=")
                                End If
                            Next iShelf
                            For iShelf = 0 To 39
                                ' Sliding-door records are written for placed shelves that are
                                ' floor-supported or suspended and have a door option other than
                                ' None. The inner parentheses keep the Or from binding across the
                                ' And conditions.
                                If _Shelf(iShelf).Placed And
                                    ((_Shelf(iShelf).ShelfType = ctlShelves.ShelfTypes.Floor_Supported) Or
                                    (_Shelf(iShelf).ShelfType = ctlShelves.ShelfTypes.suspended_shelf)) And
                                    Not (_Shelf(iShelf).ShelfDoor = ctlShelves.ShelfDoorOptions.None) Then
                                    .WriteLine("PN=" & FindPartnumber_SlidingDoors(iShelf))
                                    .WriteLine("MC=HPT")
                                    .WriteLine("QT=1")
                                    .WriteLine("TG=" & "Sliding Door")
                                    .WriteLine("GC=")
                                End If
                            Next
                        End If
                    End If
                End If
                ' Closing the StreamWriter flushes its buffer and also closes the FileStream it
                ' wraps, so the file is complete only after this call.
                .Close()
            End With
        Catch ex As Exception
            ' The error is shown with both the message and the full exception text, then the
            ' writer is closed. Nothing is rethrown, so the caller cannot tell that the save
            ' failed.
            MsgBox(ex.Message & vbCr & vbCr & ex.ToString, MsgBoxStyle.Critical, "Zalvovex Patterns")
            sw_SIF.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Maps a trimmed suspended-shelf style string to one or two records. The second and third
    ''' arguments passed to FindParnumber_SuspendedShelves depend on the style. For example,
    ''' "_24_24_16" writes a record with quantity 2 built from ("1","J") and a record with quantity
    ''' 1 built from ("1","G").
    ''' </summary>
    Private Sub WriteSuspendedShelfToSIF(ByVal BaseI As Short, ByVal ShelfI As Short, ByVal Style As String,
                                         sw As StreamWriter)
        With sw
            Select Case Style

                Case "_16"
                    .WriteLine("PN=" & FindParnumber_SuspendedShelves(BaseI, ShelfI, "1", "G"))
                    .WriteLine("MC=HPT")
                    .WriteLine("QT=" & "1")
                    .WriteLine("TG=" & "Suspended Shelf")
                    .WriteLine("GC=")
                Case "_24"
                    .WriteLine("PN=" & FindParnumber_SuspendedShelves(BaseI, ShelfI, "1", "J"))
                    .WriteLine("MC=HPT")
                    .WriteLine("QT=" & "1")
                    .WriteLine("TG=" & "Suspended Shelf")
                    .WriteLine("GC=")

                Case "_8_16"
                    .WriteLine("PN=" & FindParnumber_SuspendedShelves(BaseI, ShelfI, "2", "D"))
                    .WriteLine("MC=HPT")
                    .WriteLine("QT=" & "1")
                    .WriteLine("TG=" & "Suspended Shelf")
                    .WriteLine("GC=")

                Case "_16_16"
                    .WriteLine("PN=" & FindParnumber_SuspendedShelves(BaseI, ShelfI, "2", "G"))
                    .WriteLine("MC=HPT")
                    .WriteLine("QT=" & "1")
                    .WriteLine("TG=" & "Suspended Shelf")
                    .WriteLine("GC=")

                Case "_24_16"
                    .WriteLine("PN=" & FindParnumber_SuspendedShelves(BaseI, ShelfI, "2", "J"))
                    .WriteLine("MC=HPT")
                    .WriteLine("QT=" & "1")
                    .WriteLine("TG=" & "Suspended Shelf")
                    .WriteLine("GC=")

                Case "_8_16_16"
                    .WriteLine("PN=" & FindParnumber_SuspendedShelves(BaseI, ShelfI, "3", "D"))
                    .WriteLine("MC=HPT")
                    .WriteLine("QT=" & "1")
                    .WriteLine("TG=" & "Suspended Shelf")
                    .WriteLine("GC=")

                Case "_16_16_16"
                    .WriteLine("PN=" & FindParnumber_SuspendedShelves(BaseI, ShelfI, "3", "G"))
                    .WriteLine("MC=HPT")
                    .WriteLine("QT=" & "1")
                    .WriteLine("TG=" & "Suspended Shelf")
                    .WriteLine("GC=")

                Case "_24_16_16"
                    .WriteLine("PN=" & FindParnumber_SuspendedShelves(BaseI, ShelfI, "3", "J"))
                    .WriteLine("MC=HPT")
                    .WriteLine("QT=" & "1")
                    .WriteLine("TG=" & "Suspended Shelf")
                    .WriteLine("GC=")

                Case "_24_24"
                    ' Uses the same part-number arguments as "_24" but with quantity 2.
                    ' "_24_24_24" follows the same pattern with quantity 3.
                    .WriteLine("PN=" & FindParnumber_SuspendedShelves(BaseI, ShelfI, "1", "J"))
                    .WriteLine("MC=HPT")
                    .WriteLine("QT=" & "2")
                    .WriteLine("TG=" & "Suspended Shelf")
                    .WriteLine("GC=")

                Case "_24_24_16"
                    .WriteLine("PN=" & FindParnumber_SuspendedShelves(BaseI, ShelfI, "1", "J"))
                    .WriteLine("MC=HPT")
                    .WriteLine("QT=" & "2")
                    .WriteLine("TG=" & "Suspended Shelf")
                    .WriteLine("GC=")
                    .WriteLine("PN=" & FindParnumber_SuspendedShelves(BaseI, ShelfI, "1", "G"))
                    .WriteLine("MC=HPT")
                    .WriteLine("QT=" & "1")
                    .WriteLine("TG=" & "Suspended Shelf")
                    .WriteLine("GC=")

                Case "_24_24_24"
                    .WriteLine("PN=" & FindParnumber_SuspendedShelves(BaseI, ShelfI, "1", "J"))
                    .WriteLine("MC=HPT")
                    .WriteLine("QT=" & "3")
                    .WriteLine("TG=" & "Suspended Shelf")
                    .WriteLine("GC=")

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Converts the case width to its string form and then swaps the five listed values for
    ''' two-character codes. For example, "120" becomes "C0". Any other width string is returned
    ''' unchanged.
    ''' </summary>
    Private Function PN_WidthString(ByVal I As Integer) As String
        Dim stWidth As String = Patterns.ConverteCaseWidthToString(_FileCase(I).CaseWidth)

        Select Case stWidth
            Case "108"
                stWidth = "A8"
            Case "120"
                stWidth = "C0"
            Case "126"
                stWidth = "C6"
            Case "144"
                stWidth = "E4"
            Case "168"
                stWidth = "G8"
        End Select

        PN_WidthString = stWidth
    End Function

    ''' <summary>
    ''' The height digits come from the form-wide NewHeight, not from case I. The index only selects
    ''' which case's horizontal type is tested. The result is set by assigning to the function name,
    ''' and Substring(0, 2) raises an exception if the height string is shorter than two characters.
    ''' </summary>
    Private Function PN_HeightString(ByVal I As Integer, Optional ByVal vt As Boolean = False) As String
        PN_HeightString = Patterns.ConverteCaseHeightToString(NewHeight).Substring(0, 2)
        ' With vt left False, some horizontal types get "00" in place of the height: Horizontal
        ' and ReferenceTop in file enclosures, and Portals and ReferenceTop otherwise. Vertical
        ' part numbers pass True so that they always keep the real height digits.
        If Not vt Then
            If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                If _FileCase(I).HorizontalType = clsPatterns.HorizontalTypes.Horizontal Or
                    _FileCase(I).HorizontalType = clsPatterns.HorizontalTypes.ReferenceTop Then
                    PN_HeightString = "00"
                End If
            Else
                If _FileCase(I).HorizontalType = clsPatterns.HorizontalTypes.Portals Or
                    _FileCase(I).HorizontalType = clsPatterns.HorizontalTypes.ReferenceTop Then
                    PN_HeightString = "00"
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Only Laminate maps to "L". Every other material value, including any added to the enum
    ''' later, maps to "W".
    ''' </summary>
    Private Function PN_SurfaceOption(ByVal pntSurface As clsPatterns.Material) As String
        If pntSurface = clsPatterns.Material.Laminate Then
            Return "L"
        End If
        Return "W"
    End Function

    ''' <summary>
    ''' Returns "Y" only when the case is Horizontal or Shell and the backer for the current pattern
    ''' type is not None. Every other type returns "N". Vertical part numbers also call this, so a
    ''' vertical's back letter follows its case's horizontal type.
    ''' </summary>
    Private Function PN_BackOption(ByVal I As Integer) As String
        If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
            Select Case _FileCase(I).HorizontalType
                Case clsPatterns.HorizontalTypes.Horizontal, clsPatterns.HorizontalTypes.Shell
                    If _FileCase(I).FEBacker <> clsFileEnclosure.Backers.None Then
                        Return "Y"
                    End If
                    Return "N"
                Case Else
                    Return "N"
            End Select
        Else
            Select Case _FileCase(I).HorizontalType
                Case clsPatterns.HorizontalTypes.Horizontal, clsPatterns.HorizontalTypes.Shell
                    If _FileCase(I).WWBacker <> clsWorkwall.WorkwallBackers.None Then
                        Return "Y"
                    Else
                        Return "N"
                    End If
                Case Else
                    Return "N"
            End Select
        End If
    End Function

    ''' <summary>
    ''' Reference types return "H" in either pattern type. Horizontal and Shell use the width rule
    ''' only for file enclosures. Workwall Horizontal and Shell, and any unlisted type, return
    ''' Nothing.
    ''' </summary>
    Private Function PN_FTU(ByVal I As Integer) As String
        Select Case _FileCase(I).HorizontalType
            Case clsPatterns.HorizontalTypes.ReferenceReturn_L, clsPatterns.HorizontalTypes.ReferenceReturn_R,
                clsPatterns.HorizontalTypes.ReferenceTop
                Return "H"
            Case clsPatterns.HorizontalTypes.Horizontal, clsPatterns.HorizontalTypes.Shell
                If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
                    ' CW_126 or wider gives "L", anything narrower gives "H".
                    If _FileCase(I).CaseWidth >= clsPatterns.CaseWidths.CW_126 Then
                        Return "L"
                    Else : Return "H"
                    End If
                Else
                    Return Nothing
                End If
            Case Else
                Return Nothing
        End Select
    End Function

    Private Function FindPartnumber_Backer(ByVal I As Integer) As String
        Dim PN As String

        ' This takes the raw two height characters directly and does not apply PN_HeightString's
        ' "00" rule. For a 120 width the middle part is the two height characters followed by
        ' "C0".
        PN = Patterns.ConverteCaseHeightToString(NewHeight).Substring(0, 2) & PN_WidthString(I)
        ' Returns an empty string when the backer for the current pattern type is None. The
        ' workwall number also ends with a code for the backer width.
        If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
            If _FileCase(I).FEBacker <> clsFileEnclosure.Backers.None Then
                Return "QQBA-" & PN & "-40" & FileEnclosure.ConverteBackerTostring(_FileCase(I).FEBacker)
            Else : Return ""
            End If
        Else
            If _FileCase(I).WWBacker <> clsWorkwall.WorkwallBackers.None Then
                Return "RQBA-" & PN & "-40" & Workwall.ConverteBackerToString(_FileCase(I).WWBacker) &
                    Workwall.ConverteBackerWidthToString(_FileCase(I).WWBackerWidth)
            Else : Return ""
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds a horizontal part number as a prefix, a height-and-width block, "-40" or "-00", and
    ''' then option letters. NewDepth DP_22 selects the first prefix of each pair, and any other
    ''' depth selects the second. Unlisted types, such as Portals in a file enclosure, return "".
    ''' For example, a file-enclosure Horizontal case with width 120 and DP_22 starts
    ''' "QQHA-00C0-00", because its height is forced to "00".
    ''' </summary>
    Private Function FindPartnumber_HorizontalType(ByVal I As Integer) As String
        Dim PN As String
        Dim PW As String
        Dim dw As String

        PN = PN_HeightString(I) & PN_WidthString(I)
        If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
            Select Case _FileCase(I).HorizontalType
                Case clsPatterns.HorizontalTypes.Shell
                    dw = If(NewDepth = clsPatterns.Depth.DP_22, "QQUA-", "QQUE-")
                    PW = dw & PN & "-40" &
                            PN_SurfaceOption(_FileCase(I).TopSurfaceMaterial) &
                            PN_BackOption(I) &
                            Patterns.ConvertePowerOptionToLetter(_FileCase(I).HorizontalPower) &
                            Patterns.ConverteFTUToString(_FileCase(I).FTU) & "N"
                Case clsPatterns.HorizontalTypes.Horizontal
                    dw = If(NewDepth = clsPatterns.Depth.DP_22, "QQHA-", "QQHE-")
                    PW = dw & PN & "-00" &
                            PN_SurfaceOption(_FileCase(I).TopSurfaceMaterial) &
                            PN_BackOption(I) &
                            Patterns.ConvertePowerOptionToLetter(_FileCase(I).HorizontalPower) &
                            Patterns.ConverteFTUToString(_FileCase(I).FTU) & "N"
                ' Reference types always use a fixed "N" for the back letter instead of
                ' PN_BackOption, and they end with "NL", "NR" or "NN" depending on side.
                Case clsPatterns.HorizontalTypes.ReferenceReturn_L
                    dw = If(NewDepth = clsPatterns.Depth.DP_22, "QQMA-", "QQME-")
                    PW = dw & PN & "-40" &
                            PN_SurfaceOption(_FileCase(I).TopSurfaceMaterial) &
                            "N" &
                            Patterns.ConvertePowerOptionToLetter(_FileCase(I).HorizontalPower) &
                            Patterns.ConverteFTUToString(_FileCase(I).FTU) & "NL"
                Case clsPatterns.HorizontalTypes.ReferenceReturn_R
                    dw = If(NewDepth = clsPatterns.Depth.DP_22, "QQMA-", "QQME-")
                    PW = dw & PN & "-40" &
                            PN_SurfaceOption(_FileCase(I).TopSurfaceMaterial) &
                            "N" &
                            Patterns.ConvertePowerOptionToLetter(_FileCase(I).HorizontalPower) &
                            Patterns.ConverteFTUToString(_FileCase(I).FTU) & "NR"
                Case clsPatterns.HorizontalTypes.ReferenceTop
                    dw = If(NewDepth = clsPatterns.Depth.DP_22, "QQTA-", "QQTE-")
                    PW = dw & PN & "-00" &
                            PN_SurfaceOption(_FileCase(I).TopSurfaceMaterial) &
                            "N" &
                            Patterns.ConvertePowerOptionToLetter(_FileCase(I).HorizontalPower) &
                            Patterns.ConverteFTUToString(_FileCase(I).FTU) & "NN"
                Case Else
                    PW = ""
            End Select
        Else
            Select Case _FileCase(I).HorizontalType
                ' In a workwall Shell, the vertical power location letter takes the place of the
                ' FTU letter used by file-enclosure Shells.
                Case clsPatterns.HorizontalTypes.Shell
                    dw = If(NewDepth = clsPatterns.Depth.DP_22, "RQUA-", "RQUE-")
                    PW = dw & PN & "-40" &
                            PN_SurfaceOption(_FileCase(I).TopSurfaceMaterial) &
                            PN_BackOption(I) &
                            Patterns.ConvertePowerOptionToLetter(_FileCase(I).HorizontalPower) &
                            Patterns.ConverteVerticalPowerLocationToLetter(_FileCase(I).VerticalPowerLocation) & "N"
                ' Workwall Horizontal and Portals omit the FTU letter entirely and end with "NN".
                Case clsPatterns.HorizontalTypes.Horizontal
                    dw = If(NewDepth = clsPatterns.Depth.DP_22, "RQHA-", "RQHE-")
                    PW = dw & PN & "-00" &
                            PN_SurfaceOption(_FileCase(I).TopSurfaceMaterial) &
                            PN_BackOption(I) &
                            Patterns.ConvertePowerOptionToLetter(_FileCase(I).HorizontalPower) & "NN"
                Case clsPatterns.HorizontalTypes.ReferenceReturn_L
                    dw = If(NewDepth = clsPatterns.Depth.DP_22, "RQMA-", "RQME-")
                    PW = dw & PN & "-40" &
                            PN_SurfaceOption(_FileCase(I).TopSurfaceMaterial) &
                            "N" &
                            Patterns.ConvertePowerOptionToLetter(_FileCase(I).HorizontalPower) &
                            Patterns.ConverteFTUToString(_FileCase(I).FTU) & "NL"
                Case clsPatterns.HorizontalTypes.ReferenceReturn_R
                    dw = If(NewDepth = clsPatterns.Depth.DP_22, "RQMA-", "RQME-")
                    PW = dw & PN & "-40" &
                            PN_SurfaceOption(_FileCase(I).TopSurfaceMaterial) &
                            "N" &
                            Patterns.ConvertePowerOptionToLetter(_FileCase(I).HorizontalPower) &
                            Patterns.ConverteFTUToString(_FileCase(I).FTU) & "NR"
                Case clsPatterns.HorizontalTypes.ReferenceTop
                    dw = If(NewDepth = clsPatterns.Depth.DP_22, "RQTA-", "RQTE-")
                    PW = dw & PN & "-00" &
                            PN_SurfaceOption(_FileCase(I).TopSurfaceMaterial) &
                            "N" &
                            Patterns.ConvertePowerOptionToLetter(_FileCase(I).HorizontalPower) &
                            Patterns.ConverteFTUToString(_FileCase(I).FTU) & "NN"
                Case clsPatterns.HorizontalTypes.Portals
                    dw = If(NewDepth = clsPatterns.Depth.DP_22, "RQPA-", "RQPE-")
                    PW = dw & PN & "-00" &
                            PN_SurfaceOption(_FileCase(I).TopSurfaceMaterial) &
                            "N" &
                            Patterns.ConvertePowerOptionToLetter(_FileCase(I).HorizontalPower) & "NN"
                Case Else
                    PW = ""
            End Select
        End If

        Return PW
    End Function

    ''' <summary>
    ''' Builds the option tail first and then prepends the prefix, the height, a fixed "00" in the
    ''' width position and "-40". A trailing position letter is appended last. For example, a
    ''' file-enclosure VT_Center with DP_22 gives "QQVA-" plus the two height characters, "00-40",
    ''' the surface, back, power and location letters, "N", then "C".
    ''' </summary>
    Private Function FindPartnumber_Vertical(ByVal I As Integer, Optional ByVal LVT As Boolean = False) As String
        Dim PW As String

        Dim VT As clsPatterns.VerticalTypes = _FileCase(I).VerticalType
        If LVT Then VT = clsPatterns.VerticalTypes.VT_Left

        If PatternType = clsPatterns.PatternTypes.FileEnclosure Then
            If VT = clsPatterns.VerticalTypes.VT_Left Then
                ' In file enclosures, left and right verticals share the case's VerticalPower and
                ' VerticalPowerLocation. Only the leg material differs between them.
                PW = PN_SurfaceOption(_FileCase(I).LeftLegMaterial) &
                         PN_BackOption(I) &
                         Patterns.ConvertePowerOptionToLetter(_FileCase(I).VerticalPower) &
                         Patterns.ConverteVerticalPowerLocationToLetter(_FileCase(I).VerticalPowerLocation) & "N"
            Else
                PW = PN_SurfaceOption(_FileCase(I).RightLegMaterial) &
                         PN_BackOption(I) &
                         Patterns.ConvertePowerOptionToLetter(_FileCase(I).VerticalPower) &
                         Patterns.ConverteVerticalPowerLocationToLetter(_FileCase(I).VerticalPowerLocation) & "N"
            End If

            If NewDepth = clsPatterns.Depth.DP_22 Then
                PW = "QQVA-" & PN_HeightString(I, True) & "00-40" & PW
            Else
                PW = "QQVE-" & PN_HeightString(I, True) & "00-40" & PW
            End If
        Else
            If VT = clsPatterns.VerticalTypes.VT_Left Then
                ' Workwall left verticals read their own LeftVerticalPower and
                ' LeftVerticalPowerLocation. Right and centre verticals use the shared fields.
                PW = PN_SurfaceOption(_FileCase(I).LeftLegMaterial) &
                         PN_BackOption(I) &
                         Patterns.ConvertePowerOptionToLetter(_FileCase(I).LeftVerticalPower) &
                         Patterns.ConverteVerticalPowerLocationToLetter(_FileCase(I).LeftVerticalPowerLocation) & "N"
            Else
                PW = PN_SurfaceOption(_FileCase(I).RightLegMaterial) &
                         PN_BackOption(I) &
                         Patterns.ConvertePowerOptionToLetter(_FileCase(I).VerticalPower) &
                         Patterns.ConverteVerticalPowerLocationToLetter(_FileCase(I).VerticalPowerLocation) & "N"
            End If

            If NewDepth = clsPatterns.Depth.DP_22 Then
                PW = "RQVA-" & PN_HeightString(I, True) & "00-40" & PW
            Else
                PW = "RQVE-" & PN_HeightString(I, True) & "00-40" & PW
            End If
        End If

        Select Case VT
            Case clsPatterns.VerticalTypes.VT_Center : PW = PW & "C"
            Case clsPatterns.VerticalTypes.VT_CenterLeft : PW = PW & "D"
            Case clsPatterns.VerticalTypes.VT_CenterRight : PW = PW & "E"
            Case clsPatterns.VerticalTypes.VT_Left : PW = PW & "L"
            Case clsPatterns.VerticalTypes.VT_Right : PW = PW & "R"
            ' Any vertical type not listed here discards the whole number built above and returns
            ' Nothing, which SaveSIF then writes after "PN=".
            Case Else : PW = Nothing
        End Select

        Return PW
    End Function

    ''' <summary>
    ''' For a placed drawer, joins "JLPD-", the drawer's XDrawer and XWidth values, a hyphen, and
    ''' then the front and pull letters. An unplaced slot returns an empty string.
    ''' </summary>
    Private Function FindPartNumber_Drawer(ByVal i As Integer) As String
        Dim range As String
        Dim front As String
        Dim pull As String

        If _Drawer(i).Placed Then
            front = FileEnclosure.ConverteFrontToLetter(_Drawer(i).Front)
            pull = FileEnclosure.ConvertePullToLetter(_Drawer(i).Pull)
            range = _Drawer(i).XDrawer
            Dim width As String = _Drawer(i).XWidth
            Return "JLPD-" & range & width & "-" & front & pull
        Else : Return ""
        End If
    End Function
#End Region

End Class
