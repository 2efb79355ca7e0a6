' Fetches a part's catalog record through PBComm.cCatalogReader and loads its general data and
' option tables into a tile, a panel frame, or the NRC fields of cPanel(0). GetCatalogReader
' prepares two empty temp files and, when editing, writes the item's current option string to the
' second one. It then passes both paths to the external reader and hands them to
' ReadCatalogTempFile. That sub sizes its arrays with OptionCount and GTableCount, parses the
' key=value lines, copies the result into the target object and deletes both temp files.
Option Explicit On
Imports PBComm.cSifDataStructure
Module mReadCatalog
#Region "Variables"

    Public RunCatalog As Boolean
#End Region
    ''' <summary>
    ''' Results land in cPanel(Index) when isFrame is set, in cPanel(0)'s NRC fields when isNRC is
    ''' also set, and otherwise in cTile(Index). EditOption seeds the second temp file with the
    ''' item's current choices before the lookup.
    ''' </summary>
    Public Sub GetCatalogReader(ByVal Index As Integer, ByVal sP As String, ByVal sW As String, Optional ByVal isFrame As Boolean = False, Optional ByVal isNRC As Boolean = False, Optional ByVal EditOption As Boolean = False)

        'Get option list and general information from migration file and take part of the information
        'from nextVersion.dbo.parts table
        'Input: Index (tile or panel index)
        '       sp (end user part number)
        '       sw (nextversion.dbo.parts.itemdescription)
        'Output: sifdata structure in pad obejct.  
        'sifdata has hard_wired general information.  so-and-so is in kit 
        'also default finishes when a part is upgraded.  for example 648133310 came from 6481333100.  There is a finish update record
        'Temp files are only writen to on the orders box.
        'option charges are not overriden here you need to send your project into the cost to know your real costs
        Dim FileStream As System.IO.FileStream
        Dim FileStream2 As System.IO.FileStream
        Dim sTempFileNameX As String = System.IO.Path.GetTempFileName

        ' GetTempFileName already creates an empty file; reopening it with FileMode.Create and
        ' closing it at once leaves each path as an existing zero-length file before the catalog
        ' reader gets it.
        FileStream = New System.IO.FileStream(sTempFileNameX, IO.FileMode.Create)
        Dim sTempFileNameY As String = System.IO.Path.GetTempFileName
        FileStream2 = New System.IO.FileStream(sTempFileNameY, IO.FileMode.Create)
        FileStream.Close()
        FileStream2.Close()

        ' sP is replaced by the result of FindPartNumber_Full before any lookup, so the catalog
        ' reader gets that value, not the caller's.
        sP = FindPartNumber_Full(sP, sW)
        Dim option_Data_for_edit As String = Nothing
        If EditOption Then
            ' A call with both flags set takes its edit data from NRCOptions, and a call with
            ' isFrame alone from FrameOptions.
            If isFrame AndAlso Not isNRC Then
                ' The And evaluates both sides; a stored option string is used only when its
                ' counter is positive and the string is non-empty.
                If cPanel(Index).FrameON_Counter > 0 And cPanel(Index).FrameOptions <> "" Then
                    option_Data_for_edit = cPanel(Index).FrameOptions
                End If
            ElseIf isNRC Then
                If cPanel(Index).NRCON_Counter > 0 And cPanel(Index).NRCOptions <> "" Then
                    option_Data_for_edit = cPanel(Index).NRCOptions
                End If
            Else
                If cTile(Index).TileON_Counter > 0 And cTile(Index).TileOptions <> "" Then
                    option_Data_for_edit = cTile(Index).TileOptions
                End If
            End If
            If option_Data_for_edit <> "" Then
                ' Spaces become non-breaking spaces (ChrW(160)), so the space-joined option
                ' numbers, e.g. "A1 B2 ", reach WriteOptionToTempFile with no ordinary space in
                ' them.
                option_Data_for_edit = option_Data_for_edit.Replace(" ", ChrW(160))
                ' Any failure while writing the edit data is swallowed, so the lookup still runs
                ' with an empty second temp file.
                Try
                    PBComm.cCatalogReader.WriteOptionToTempFile(option_Data_for_edit, sTempFileNameY)
                Catch
                End Try

            End If
        End If

        'now we have the part number
        'CatalogCode global variable needed

        'this is the part that reads from the catalog db when BASEPARTS200 is initially run.
        PBComm.cCatalogReader.GetCatalogReader(CatalogCode, sP, sTempFileNameX, sTempFileNameY, runInsideProjectSpec)

        ' DoEvents lets pending window messages run before the temp file is parsed.
        Application.DoEvents()
        ' ReadCatalogTempFile deletes both temp files on its normal exits, so nothing here removes
        ' them.
        ReadCatalogTempFile(Index, sTempFileNameX, sTempFileNameY, isFrame, isNRC, EditOption)

    End Sub
    ''' <summary>
    ''' Counts lines whose first three characters, uppercased and trimmed, are "PO=", which is the
    ''' total number of options over all groups and becomes the second array bound in
    ''' ReadCatalogTempFile. Each line needs at least three characters, since Substring(0, 3) throws
    ''' on shorter ones.
    ''' </summary>
    Public Function OptionCount(ByVal sTempfilenameX As String) As Integer
        Dim str As String, Count As Integer
        Dim sr As System.IO.StreamReader
        sr = New System.IO.StreamReader(sTempfilenameX)
        Do While sr.Peek <> -1
            str = sr.ReadLine
            str = Trim(UCase$(str.Substring(0, 3)))
            Select Case str
                'new way listing every option (standard and custom)
                Case "PO="
                    Count = Count + 1
            End Select
        Loop
        sr.Close()
        OptionCount = Count
    End Function
    ''' <summary>
    ''' Counts group header lines G0= through G9=; a line matches at most one value of I, so each
    ''' line adds one at most, e.g. "g3=Finish" uppercases to "G3=" and matches at I = 3. A header
    ''' numbered 10 or above is not counted, because only the first three characters are compared.
    ''' </summary>
    Public Function GTableCount(ByVal sTempfilenameX As String) As Integer
        Dim str As String, Count As Integer, I As Integer
        Dim sr As System.IO.StreamReader
        sr = New System.IO.StreamReader(sTempfilenameX)
        Do While sr.Peek <> -1
            str = sr.ReadLine
            str = Trim(UCase$(str.Substring(0, 3)))
            For I = 0 To 9
                Select Case str
                    'new way listing every option (standard and custom)
                    Case "G" & I & "="
                        Count = Count + 1
                End Select
            Next
        Loop
        sr.Close()
        GTableCount = Count
    End Function
    Public Sub ReadCatalogTempFile(ByVal Index As Integer, ByVal sTempfilenameX As String, ByVal sTempFileNameY As String, ByVal isFrame As Boolean, ByVal isNRC As Boolean, Optional ByVal editOption As Boolean = False)

        ' This sub reads the item information (ItemNumber, Part Description and general data)
        ' and the option tables (Option Number, Option Description, Option Group, Option Level) from the catalog temp file

        Dim II As Integer = Nothing, I As Integer = Nothing
        Dim OptionChoiceNumber As Integer = Nothing
        Dim ItemNumber As String = Nothing, Str As String = Nothing
        Dim GTable_Counter As Integer = Nothing
        Dim ONS(,) As String = Nothing, ODS(,) As String = Nothing, OGS(,) As String = Nothing, OLS(,) As String = Nothing
        Dim ON_Counter As Integer
        Dim sr As System.IO.StreamReader

        ON_Counter = OptionCount(sTempfilenameX)
        GTable_Counter = GTableCount(sTempfilenameX)
        ' Options listed before any group header fall into group 1 (see the PO= case), so at least
        ' one group slot is reserved when options exist.
        If ON_Counter > 0 AndAlso GTable_Counter <= 0 Then GTable_Counter = 1

        Dim ON_Level() As Integer = Nothing, Panelspec As String(,) = Nothing,
            ON_LevelCount As Integer = Nothing

        sr = New System.IO.StreamReader(sTempfilenameX)
        ' Outside edit mode an empty file means the catalog returned nothing: a tile is cleared
        ' with ClearPad, a frame is left as it is, and the global Cancel flag is set.
        If Not editOption Then
            If sr.Peek = -1 Then
                If Not isFrame Then ClearPad(Index)
                Cancel = True
                GoTo ExitSub
            End If
        Else
            ' In edit mode a result with no options leaves the item unchanged, except for a
            ' Markerboard tile, which carries on to get its placeholder option further down.
            If ON_Counter = 0 Then
                If isFrame Then
                    GoTo ExitSub
                Else
                    If cTile(Index).Type <> HWPAD.TileTypes.Markerboard Then
                        GoTo ExitSub
                    End If
                End If
            End If
        End If

        Dim PD As String = Nothing, PL As String = Nothing, PZ As String = Nothing, WT As String = Nothing, IM As String = Nothing, CG As String = Nothing, VO As String = Nothing
        ' The bounds are upper bounds, so each array runs 0..GTable_Counter by 0..ON_Counter. The
        ' parser fills from index 1, and level 0 only catches option lines that come before a
        ' group's first PO=. ON_Counter is the total over all groups, so no group's level can
        ' exceed it.
        ReDim ONS(GTable_Counter, ON_Counter)
        ReDim ODS(GTable_Counter, ON_Counter)
        ReDim OGS(GTable_Counter, ON_Counter)
        ReDim OLS(GTable_Counter, ON_Counter)
        ReDim Panelspec(GTable_Counter, ON_Counter)
        ReDim Preserve ON_Level(GTable_Counter)
        Dim OSIF As String = Nothing
        Try
            Do While sr.Peek <> -1
                OSIF = sr.ReadLine
                ' Str is the text after the three-character key, trimmed; e.g. "ON= A12 " gives
                ' the key "ON=" and the value "A12".
                Str = Trim$(OSIF.Substring(3))
                OSIF = Trim$(UCase$(OSIF.Substring(0, 3)))
                Select Case OSIF
                    Case "PN="
                        ItemNumber = Str
                    Case "PD="
                        PD = Str
                    Case "PL="
                        PL = Str
                    Case "WT="
                        WT = Str
                    Case "PZ="
                        PZ = Str
                    Case "IM="
                        IM = Str
                    Case "CG="
                        CG = Str
                    Case "VO="
                        VO = Str
                    ' Only the next header in sequence matches: with II = 0 the case is "G0=",
                    ' after it "G1=", and so on. Header Gk fills array group k+1, and an
                    ' out-of-order header matches no case and is ignored.
                    Case "G" & II & "="
                        II = II + 1
                        OptionChoiceNumber = II
                        ON_LevelCount = 0
                    ' Each PO= starts a new option in the current group, and ON_Level records that
                    ' group's option count so far. Example: G0=, PO=, ON=A, PO=, ON=B, G1=, PO=,
                    ' ON=C gives ONS(1,1)=A, ONS(1,2)=B, ONS(2,1)=C, ON_Level(1)=2 and
                    ' ON_Level(2)=1.
                    Case "PO="
                        ON_LevelCount = ON_LevelCount + 1
                        If OptionChoiceNumber = 0 Then
                            II = II + 1
                            OptionChoiceNumber = II
                        End If
                        ON_Level(OptionChoiceNumber) = ON_LevelCount
                    Case "OG="
                        ' OG, ON, OD and OL values go into the slot of the most recent PO=; a
                        ' repeated key within one option overwrites the earlier value.
                        OGS(OptionChoiceNumber, ON_LevelCount) = Str
                    Case "ON="
                        ONS(OptionChoiceNumber, ON_LevelCount) = Str
                    Case "OD="
                        ODS(OptionChoiceNumber, ON_LevelCount) = Str
                    Case "OL="
                        OLS(OptionChoiceNumber, ON_LevelCount) = Str
                End Select
            Loop
        Catch ex As Exception
            ' A read error is only shown to the user; whatever was parsed before it is still
            ' copied into the target below.
            MsgBox(ex.Message, MsgBoxStyle.Information, "Reading Catalog")
        Finally
            sr.Close()
            Call System.IO.File.Delete(sTempfilenameX)
            Call System.IO.File.Delete(sTempFileNameY)
        End Try

        If isFrame Then
            If isNRC Then

                ' NRC data always goes to cPanel(0), whatever Index is.
                With cPanel(0)
                    .NRCOption.PD = PD
                    .NRCOption.PL = PL
                    .NRCOption.WT = WT
                    .NRCOption.PZ = PZ
                    .NRCOption.IM = IM
                    .NRCOption.CG = CG
                    .NRCOption.VO = VO
                    ' The option strings are rebuilt from scratch as each ON value followed by one
                    ' space, e.g. "A " then "A B ". An empty string is also what marks the first
                    ' option for the completeness flag.
                    .NRCOptions = ""
                    .NRCOptiondescriptions = ""
                    .NRCON_Counter = ON_Counter
                    .NRCGtable_Counter = GTable_Counter
                    .NRCON_Level = New Integer(GTable_Counter) {}
                    .NRCOption.ONs = New String(GTable_Counter, ON_Counter) {}
                    .NRCOption.ODs = New String(GTable_Counter, ON_Counter) {}
                    .NRCOption.OGs = New String(GTable_Counter, ON_Counter) {}
                    .NRCOption.OLs = New String(GTable_Counter, ON_Counter) {}
                    For II = 1 To .NRCGtable_Counter
                        .NRCON_Level(II) = ON_Level(II)
                        For I = 1 To .NRCON_Level(II)
                            .NRCOption.ONs(II, I) = ONS(II, I)

                            ' The flag is set by the first option and cleared by any unchosen one
                            ' after it. "??" and "?" mark an unchosen option. With no options the
                            ' flag keeps its previous value.
                            If .NRCOption.ONs(II, I) = "??" Or .NRCOption.ONs(II, I) = "?" Then
                                .NRCOptionComplete = False
                            ElseIf .NRCOptions = "" Then
                                .NRCOptionComplete = True
                            End If
                            .NRCOption.ODs(II, I) = ODS(II, I)
                            .NRCOption.OGs(II, I) = OGS(II, I)
                            .NRCOption.OLs(II, I) = OLS(II, I)

                            .NRCOptions = .NRCOptions & ONS(II, I) & " "
                            .NRCOptiondescriptions = .NRCOptiondescriptions & ODS(II, I) & " "
                        Next
                    Next II
                End With
            Else
                With cPanel(Index)
                    .sifData.PD = PD
                    .sifData.PL = PL
                    .sifData.WT = WT
                    .sifData.PZ = PZ
                    .sifData.IM = IM
                    .sifData.CG = CG
                    .sifData.VO = VO
                    .FrameOptions = ""
                    .FrameOptionDescriptions = ""
                    .FrameON_Counter = ON_Counter
                    .GTable_Counter = GTable_Counter
                    .FrameON_Level = New Integer(GTable_Counter) {}
                    .sifData.ONs = New String(GTable_Counter, ON_Counter) {}
                    .sifData.ODs = New String(GTable_Counter, ON_Counter) {}
                    .sifData.OGs = New String(GTable_Counter, ON_Counter) {}
                    .sifData.OLs = New String(GTable_Counter, ON_Counter) {}
                    For II = 1 To .GTable_Counter
                        .FrameON_Level(II) = ON_Level(II)
                        For I = 1 To .FrameON_Level(II)
                            .sifData.ONs(II, I) = ONS(II, I)
                            ' Same completeness rule as the NRC branch: with options A, ?? and B,
                            ' Complete goes True, then False, and stays False.
                            If .sifData.ONs(II, I) = "??" Or .sifData.ONs(II, I) = "?" Then
                                .Complete = False
                            ElseIf .FrameOptions = "" Then
                                .Complete = True
                            End If
                            .sifData.ODs(II, I) = ODS(II, I)

                            .FrameOptions = .FrameOptions & ONS(II, I) & " "
                            .FrameOptionDescriptions = .FrameOptionDescriptions & ODS(II, I) & " "
                            .sifData.OGs(II, I) = OGS(II, I)
                            .sifData.OLs(II, I) = OLS(II, I)
                            ' Glass colour is set on cPanel(0) from the descriptions. The last
                            ' option whose description holds CLEAR, FROSTED or BRONZE wins, and
                            ' within one description CLEAR is tested first. Contains is
                            ' case-sensitive, so "Clear" does not match.
                            If .sifData.ODs(II, I).Contains("CLEAR") Then
                                cPanel(0).PanelColor = panelColorClear
                            ElseIf .sifData.ODs(II, I).Contains("FROSTED") Then
                                cPanel(0).PanelColor = PanelColorFrosted
                            ElseIf .sifData.ODs(II, I).Contains("BRONZE") Then
                                cPanel(0).PanelColor = PanelColorBronze
                            End If

                        Next
                    Next II
                End With
            End If
        Else
            With cTile(Index)
                .sifData.PD = PD
                .sifData.PL = PL
                .sifData.WT = WT
                .sifData.PZ = PZ
                .sifData.IM = IM
                .sifData.CG = CG
                .sifData.VO = VO
                .TileOptions = ""
                .TileOptionDescriptions = ""

                'adding markerboard on purpose here.
                If ON_Counter >= 0 And .Type = HWPAD.TileTypes.Markerboard Then
                    IncompleteOptions_tile(Index, True)
                    GoTo exithere
                End If

                .TileON_Counter = ON_Counter
                .GTable_Counter = GTable_Counter
                .TileON_Level = New Integer(GTable_Counter) {}
                .sifData.ONs = New String(GTable_Counter, ON_Counter) {}
                .sifData.ODs = New String(GTable_Counter, ON_Counter) {}
                .sifData.OGs = New String(GTable_Counter, ON_Counter) {}
                .sifData.OLs = New String(GTable_Counter, ON_Counter) {}
                For II = 1 To .GTable_Counter
                    .TileON_Level(II) = ON_Level(II)
                    For I = 1 To ON_Level(II)
                        .sifData.OGs(II, I) = OGS(II, I)
                        .sifData.ONs(II, I) = ONS(II, I)

                        ' Same completeness rule as the NRC branch, so a tile with no options
                        ' keeps its previous Complete value.
                        If .sifData.ONs(II, I) = "??" Or .sifData.ONs(II, I) = "?" Then
                            .Complete = False
                        ElseIf .TileOptions = "" Then
                            .Complete = True
                        End If
                        .sifData.ODs(II, I) = ODS(II, I)

                        .sifData.OLs(II, I) = OLS(II, I)

                        .TileOptions = .TileOptions & ONS(II, I) & " "
                        .TileOptionDescriptions = .TileOptionDescriptions & ODS(II, I) & " "
                    Next I
                Next II
            End With
exithere:
        End If
ExitSub:
        ' The early GoTo exits jump here past the Try, so the cleanup is repeated here. Closing
        ' the reader again and deleting files that are already gone raise no error.
        sr.Close()
        System.IO.File.Delete(sTempfilenameX)
        System.IO.File.Delete(sTempFileNameY)
    End Sub

End Module
