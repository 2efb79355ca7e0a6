' Runs the catalog for one panel frame, the top trim or a tile and copies what it returns into
' that item's stored data. GetCatalogReader creates two temporary files, in edit mode writes the
' item's earlier option names into the second, passes both paths to cCatalogReader, and then calls
' ReadCatalogTempFile. ReadCatalogTempFile parses the first file, where each line starts with a
' three-character key such as "PN=" or "PO=", and deletes both files. OptionCount and GTableCount
' scan the same file first so the option arrays can be sized. RunCatalog is True from just before
' the catalog call until GetCatalogReader ends, even on an exception.
Imports System.IO
Imports System.Windows.Forms
Imports PBComm
Module mReadCatalog

    Public RunCatalog As Boolean


    ''' <summary>
    ''' Index picks the panel or tile; the top trim always uses cPanel(0). sP and sW are used only
    ''' to make the part number sent to the catalog. Without EditOption the second file stays empty.
    ''' </summary>
    Public Sub GetCatalogReader(ByVal Index As Integer, ByVal sP As String, ByVal sW As String, Optional ByVal isFrame As Boolean = False, Optional ByVal isTopTrim As Boolean = False, Optional ByVal EditOption As Boolean = False)

        Try

            Dim tempfilenameX As String
            Dim tempfilenameY As String
            Dim FSX As FileStream
            Dim FSY As FileStream
            Dim optionString As String
            Dim PartNumber As String

            ' GetTempFileName already creates an empty file; opening it with FileMode.Create and
            ' closing it at once leaves both files existing and empty before the catalog runs.
            tempfilenameX = System.IO.Path.GetTempFileName

            FSX = New FileStream(tempfilenameX, FileMode.Create)

            tempfilenameY = System.IO.Path.GetTempFileName
            FSY = New FileStream(tempfilenameY, FileMode.Create)

            PartNumber = FindPartNumber_Full(sP, sW)


            optionString = Nothing

            FSX.Close()
            FSY.Close()

            If EditOption = True Then


                If isFrame = True Then

                    If isTopTrim = True Then

                        ' Stored options are written back only when the last read found options
                        ' (counter above zero) and left a non-empty option list.
                        If cPanel(0).TopTrimON_Counter > 0 And cPanel(0).TopTrimOptions <> "" Then
                            optionString = cPanel(0).TopTrimOptions
                        End If

                    Else

                        If cPanel(Index).FrameON_Counter > 0 And cPanel(Index).FrameOptions <> "" Then
                            optionString = cPanel(Index).FrameOptions
                        End If

                    End If

                Else

                        If cTile(Index).TileON_Counter > 0 And cTile(Index).TileOptions <> "" Then
                            optionString = cTile(Index).TileOptions
                        End If

                End If

                ' Each ordinary space between option names becomes character 160, a non-breaking
                ' space. A failure while writing is ignored, and the catalog still runs.
                If optionString <> "" Then
                    optionString = optionString.Replace(" ", Convert.ToChar(160))

                    Try
                        cCatalogReader.WriteOptionToTempFile(optionString, tempfilenameY)
                    Catch
                    End Try

                End If

            End If


            RunCatalog = True
            ' DoEvents lets pending window messages run before the first file is read back.
            cCatalogReader.GetCatalogReader(CatalogCode, PartNumber, tempfilenameX, tempfilenameY, runInsideProjectSpec)
            Windows.Forms.Application.DoEvents()
            ReadCatalogTempFile(Index, tempfilenameX, tempfilenameY, isFrame, isTopTrim, EditOption)

        Catch ex1 As System.Exception
            ' Any exception here, including one from OptionCount, GTableCount or
            ' ReadCatalogTempFile outside its own parsing block, ends in a message box instead of
            ' reaching the caller.
            MsgBox(ex1.ToString, MsgBoxStyle.Information, STITLE)

        Finally
            RunCatalog = False
        End Try


    End Sub

    ''' <summary>
    ''' Counts lines whose upper-cased key is "PO="; each such line starts one option, so zero means
    ''' the catalog returned no options.
    ''' </summary>
    Public Function OptionCount(ByVal sTempfilenameX As String) As Integer

        Dim StreamReaderX As New StreamReader(sTempfilenameX)
        Dim Counter As Integer

        While StreamReaderX.Peek <> - 1
            Dim r As String = StreamReaderX.ReadLine
            Dim ws As String = Trim(UCase(r.Substring(0, 3)))

            Select Case ws
                Case "PO="
                    Counter = Counter + 1

            End Select

        End While

        StreamReaderX.Close()
        OptionCount = Counter

    End Function

    ''' <summary>
    ''' Counts table headers "G0=" through "G9="; the line's key is compared with each of the ten
    ''' headers, so a line counts at most once. Only single-digit table numbers match.
    ''' </summary>
    Public Function GTableCount(ByVal sTempfilenameX As String) As Integer

        Dim StreamReaderX As New StreamReader(sTempfilenameX)
        Dim Counter As Integer
        Dim a As Integer

        While StreamReaderX.Peek <> - 1
            Dim r As String = StreamReaderX.ReadLine
            Dim ws As String = Trim(UCase(r.Substring(0, 3)))

            a = 0
            Do
                Select Case ws
                    Case "G" & a & "="
                        Counter = Counter + 1

                End Select
                a = a + 1
            Loop While a <= 9


        End While

        StreamReaderX.Close()
        GTableCount = Counter

    End Function

    ''' <summary>
    ''' Results go to the top trim in cPanel(0), a frame in cPanel(Index) or a tile in cTile(Index),
    ''' chosen by isFrame and isTopTrim. In each two-dimensional array, row g is an option table and
    ''' column p an option within it; rows and columns from 1 hold the parsed options. Both
    ''' temporary files are deleted on every path once the reader is open.
    ''' </summary>
    Public Sub ReadCatalogTempFile(ByVal Index As Integer, ByVal sTempfilenameX As String, ByVal sTempFileNameY As String, ByVal isFrame As Boolean, Optional ByVal isTopTrim As Boolean = False, Optional ByVal editOption As Boolean = False)

        Dim OptionTotal As Integer
        Dim GTableTotal As Integer
        Dim x As Integer
        Dim y As Integer

        Dim PartNumber As String
        Dim PartDescription As String
        Dim Priceline As String
        Dim Weight As String
        Dim VoltAmpere As String
        Dim CatalogNumber As String
        Dim PriceX As String
        Dim OptionData As String

        Dim onCount As Integer()
        Dim g As Integer
        Dim p As Integer

        Dim OptionNames As String(,)
        Dim OptionDescriptions As String(,)
        Dim OptionGroups As String(,)
        Dim OptionLevels As String(,)
        Dim OptionNames_OP(,) As String

        Dim ReadX As String


        OptionTotal = OptionCount(sTempfilenameX)   'Returns the number of options if the catalog returned pricing information.  Otherwise it returns zero.
        GTableTotal = GTableCount(sTempfilenameX)

        ' A file with options but no "G" headers is treated as one table; the first "PO=" line
        ' below then opens table 1.
        If OptionTotal > 0 AndAlso GTableTotal <= 0 Then
            GTableTotal = 1
        End If

        Dim StreamReaderX As New StreamReader(sTempfilenameX)

        ' For a fresh selection an empty file cancels: a tile goes through ClearTile, Cancel is
        ' set to True and nothing is stored. When editing, a result without options leaves the
        ' item's existing data untouched.
        If editOption = False Then

            If StreamReaderX.Peek = - 1 Then

                If isFrame = False Then
                    ClearTile(Index)
                End If

                Cancel = True

                StreamReaderX.Close()
                IO.File.Delete(sTempfilenameX)
                IO.File.Delete(sTempFileNameY)
                Exit Sub

            End If

        ElseIf OptionTotal = 0 Then

            StreamReaderX.Close()
            IO.File.Delete(sTempfilenameX)
            IO.File.Delete(sTempFileNameY)
            Exit Sub

        End If

        PartNumber = Nothing
        PartDescription = Nothing
        Priceline = Nothing
        Weight = Nothing
        VoltAmpere = Nothing
        CatalogNumber = Nothing
        PriceX = Nothing
        Dim VODescription As String = Nothing

        ' OptionTotal counts the options in all tables together, so it is always at least the
        ' option count of any single table.
        ReDim OptionNames(GTableTotal, OptionTotal)
        ReDim OptionDescriptions(GTableTotal, OptionTotal)
        ReDim OptionGroups(GTableTotal, OptionTotal)
        ReDim OptionLevels(GTableTotal, OptionTotal)
        ReDim OptionNames_OP(GTableTotal, OptionTotal)

        ' onCount(g) ends up holding the number of options in table g.
        ReDim Preserve onCount(GTableTotal)    'Dimension ONCount to the number of Option tables returned from the catalog.

        Try

            While StreamReaderX.Peek <> - 1

                ReadX = StreamReaderX.ReadLine
                OptionData = Trim(ReadX.Substring(3))
                ReadX = Trim(UCase(ReadX.Substring(0, 3)))

                Select Case ReadX

                    Case "PN="
                        PartNumber = OptionData
                    Case "PD="
                        PartDescription = OptionData
                    Case "PL="
                        Priceline = OptionData
                    Case "WT="
                        Weight = OptionData
                    Case "PZ="
                        VoltAmpere = OptionData
                    Case "IM="
                        CatalogNumber = OptionData
                    Case "CG="
                        PriceX = OptionData
                    Case "VO="
                        VODescription = OptionData
                    ' Only the next expected header matches, because x counts the headers already
                    ' seen. Trace: G0=, PO=, ON=A, PO=, ON=B, G1=, PO=, ON=C puts A at (1,1), B at
                    ' (1,2) and C at (2,1), with onCount(1)=2 and onCount(2)=1.
                    Case "G" & CStr(x) & "="
                        x = x + 1
                        g = x
                        p = 0
                    Case "PO="
                        p = p + 1
                        ' An option before any header goes into table 1, which matches the
                        ' GTableTotal of 1 set above; x also advances, so the next header expected
                        ' is "G1=".
                        If g = 0 Then
                            x = x + 1
                            g = x
                        End If
                        onCount(g) = p
                    ' Group, name, description and level lines fill the slot of the latest "PO="
                    ' line in the current table.
                    Case "OG="
                        OptionGroups(g, p) = OptionData

                    Case "ON="
                        OptionNames(g, p) = OptionData.Trim

                    Case "OD="
                        OptionDescriptions(g, p) = OptionData

                    Case "OL="
                        OptionLevels(g, p) = OptionData


                End Select

            End While

        Catch ex As System.Exception
            ' Any exception while parsing stops the loop; values read up to then are still stored
            ' below, and Finally deletes both files.
            MsgBox(ex.Message, MsgBoxStyle.Information, "Reading Catalog")

        Finally
            StreamReaderX.Close()
            IO.File.Delete(sTempfilenameX)
            IO.File.Delete(sTempFileNameY)
        End Try


        ' The three branches copy the same values into different holders. The option-name string
        ' built in each is what GetCatalogReader writes to the second file on the next edit.
        If isFrame = True Then

            If isTopTrim = True Then

                With cPanel(0)
                    .TopTrimOption.PD = PartDescription
                    .TopTrimOption.PL = Priceline
                    .TopTrimOption.WT = Weight
                    .TopTrimOption.PZ = VoltAmpere
                    .TopTrimOption.IM = CatalogNumber
                    .TopTrimOption.CG = PriceX
                    .TopTrimOption.VO = VODescription

                    .TopTrimON_Counter = OptionTotal
                    .TopTrim_Gtable_Counter = GTableTotal
                    ' Level(x) keeps each table's option count with the item.
                    ReDim .TopTrimON_Level(GTableTotal)

                    ReDim .TopTrimOption.ONs(GTableTotal, OptionTotal)
                    ReDim .TopTrimOption.ODs(GTableTotal, OptionTotal)
                    ReDim .TopTrimOption.OGs(GTableTotal, OptionTotal)
                    ReDim .TopTrimOption.OLs(GTableTotal, OptionTotal)


                    .TopTrimOptions = ""
                    .TopTrimOptiondescriptions = ""
                    .TopTrimOptionComplete = True

                    ' An option still "?" or "??" (not chosen) leaves the top trim incomplete.
                    For x = 1 To .TopTrim_Gtable_Counter
                        .TopTrimON_Level(x) = onCount(x)

                        For y = 0 To .TopTrimON_Level(x)

                            .TopTrimOption.ONs(x, y) = OptionNames(x, y)

                            If .TopTrimOption.ONs(x, y) = "??" Or _
                               .TopTrimOption.ONs(x, y) = "?" Then

                                .TopTrimOptionComplete = False

                            End If

                            .TopTrimOption.ODs(x, y) = OptionDescriptions(x, y)
                            .TopTrimOption.OGs(x, y) = OptionGroups(x, y)
                            .TopTrimOption.OLs(x, y) = OptionLevels(x, y)


                            ' A name is added, with a trailing space, only when it is not empty.
                            If OptionNames(x, y) <> "" Then
                                .TopTrimOptions = .TopTrimOptions + OptionNames(x, y) & " "
                                .TopTrimOptiondescriptions = .TopTrimOptiondescriptions & OptionDescriptions(x, y) & " "
                            End If

                        Next
                    Next
                End With

            Else

                ' Complete turns False if any option in any table is still "?" or "??".
                With cPanel(Index)

                    .sifData.PD = PartDescription
                    .sifData.PL = Priceline
                    .sifData.WT = Weight
                    .sifData.PZ = VoltAmpere
                    .sifData.IM = CatalogNumber
                    .sifData.CG = PriceX
                    .sifData.VO = VODescription

                    .FrameON_Counter = OptionTotal
                    .GTable_Counter = GTableTotal
                    ReDim .FrameON_Level(GTableTotal)
                    ReDim .sifData.ONs(GTableTotal, OptionTotal)
                    ReDim .sifData.ODs(GTableTotal, OptionTotal)
                    ReDim .sifData.OGs(GTableTotal, OptionTotal)
                    ReDim .sifData.OLs(GTableTotal, OptionTotal)


                    .FrameOptions = ""
                    .FrameOptionDescriptions = ""
                    .Complete = True


                    For x = 1 To .GTable_Counter


                        .FrameON_Level(x) = onCount(x)

                        For y = 1 To .FrameON_Level(x)

                            .sifData.ONs(x, y) = OptionNames(x, y)

                            If .sifData.ONs(x, y) = "??" Or _
                               .sifData.ONs(x, y) = "?" Then

                                .Complete = False

                            End If

                            .sifData.ODs(x, y) = OptionDescriptions(x, y)
                            ' Every name gets a trailing space, e.g. names A and B give "A B ".
                            .FrameOptions = .FrameOptions + OptionNames(x, y) & " "
                            .FrameOptionDescriptions = .FrameOptionDescriptions & OptionDescriptions(x, y) & " "
                            .sifData.OGs(x, y) = OptionGroups(x, y)
                            .sifData.OLs(x, y) = OptionLevels(x, y)

                        Next
                    Next

                End With

            End If


        Else

            ' Tiles get the same layout as frames, with each inner loop bounded by onCount
            ' directly.
            With cTile(Index)

                .sifData.PD = PartDescription
                .sifData.PL = Priceline
                .sifData.WT = Weight
                .sifData.PZ = VoltAmpere
                .sifData.IM = CatalogNumber
                .sifData.CG = PriceX
                .sifData.VO = VODescription

                .TileON_Counter = OptionTotal
                .GTable_Counter = GTableTotal
                .TileOptions = ""
                .TileOptionDescriptions = ""
                .Complete = True
                ReDim .TileON_Level(GTableTotal)
                ReDim .sifData.ONs(GTableTotal, OptionTotal)
                ReDim .sifData.ODs(GTableTotal, OptionTotal)
                ReDim .sifData.OGs(GTableTotal, OptionTotal)
                ReDim .sifData.OLs(GTableTotal, OptionTotal)


                For x = 1 To .GTable_Counter

                    .TileON_Level(x) = onCount(x)

                    For y = 1 To onCount(x)

                        .sifData.OGs(x, y) = OptionGroups(x, y)
                        .sifData.ONs(x, y) = OptionNames(x, y)

                        If .sifData.ONs(x, y) = "??" Or _
                            .sifData.ONs(x, y) = "?" Then

                            .Complete = False

                        End If


                        .sifData.ODs(x, y) = OptionDescriptions(x, y)
                        .sifData.OLs(x, y) = OptionLevels(x, y)
                        .TileOptions += OptionNames(x, y) & " "
                        .TileOptionDescriptions += OptionDescriptions(x, y) & " "

                    Next
                Next

            End With

        End If

    End Sub


End Module
