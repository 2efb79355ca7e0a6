' Gets catalog data for one item slot by passing two temporary files to cCatalogReader, then
' parsing the key=value lines written into the first file. The results go into one of the shared
' item arrays (cBase, cStorageTop, cStanchionKit, cHutchShelf, cOverhead, cFillerPanel) or into
' prefixed fields of a cBase record. CatalogReader creates the files, seeds the second one with
' the item's current option string when editing, runs the reader and calls ReadCatalogTempFile.
' That method sizes its arrays with OptionCount and GTableCount, each a full pass over the file,
' then reads the file once more to fill them.
Imports PBComm
Imports System.IO

Module mReadCatalog
    ''' <summary>
    ''' Set True just before the catalog reader is called and reset to False in CatalogReader's
    ''' Finally block, so it reads True only while the reader runs and its output is parsed, even
    ''' when either step throws.
    ''' </summary>
    Public RunCatalog As Boolean

    ''' <summary>
    ''' The flags pick the target and are tested in the order base, storage top, stanchion kit,
    ''' hutch shelf, overhead, accessory shelf 1, accessory shelf 2, filler panel, so the first True
    ''' one wins. With none set, the storage-back fields of cBase(Index) are used. Index must be a
    ''' valid subscript of the chosen array. The same flags go unchanged to ReadCatalogTempFile, so
    ''' the option string read here and the data stored there belong to the same slot.
    ''' </summary>
    Public Sub CatalogReader(ByVal Index As Integer, ByVal sP As String, _
                             Optional ByVal isBase As Boolean = False, Optional ByVal isStorageTop As Boolean = False, Optional ByVal isStanchionkit As Boolean = False, _
                             Optional ByVal isHutchshelf As Boolean = False, Optional ByVal isOverhead As Boolean = False, Optional ByVal EditOption As Boolean = False, _
                             Optional ByVal isAccessoryShelf1 As Boolean = False, Optional ByVal isAccessoryShelf2 As Boolean = False, _
                             Optional ByVal isFillerPanel As Boolean = False)
        Dim sTempFileNameX As String = Nothing
        Dim sTempFileNameY As String = Nothing
        Try
            ' GetTempFileName already creates an empty file; opening each file with
            ' FileMode.Create and closing it at once leaves both files existing and empty before
            ' the reader is called.
            sTempFileNameX = Path.GetTempFileName
            Dim fsX As FileStream = New FileStream(sTempFileNameX, FileMode.Create)

            sTempFileNameY = Path.GetTempFileName
            Dim fsY As FileStream = New FileStream(sTempFileNameY, FileMode.Create)
            Dim OptionY As String = Nothing
            fsX.Close()
            fsY.Close()

            ' The item's current option string is passed on only when editing; otherwise file Y
            ' stays empty. For each part type the string is used only if it is non-empty and the
            ' stored option count is above zero, so a slot that was never read, or was read with
            ' no options, passes nothing.
            If EditOption Then
                If isBase Then
                    If cBase(Index).Options <> "" And cBase(Index).ON_Counter > 0 Then OptionY = cBase(Index).Options
                ElseIf isStorageTop Then
                    If cStorageTop(Index).Options <> "" And cStorageTop(Index).ON_Counter > 0 Then OptionY = cStorageTop(Index).Options
                ElseIf isStanchionkit Then
                    If cStanchionKit(Index).Options <> "" And cStanchionKit(Index).ON_Counter > 0 Then OptionY = cStanchionKit(Index).Options
                ElseIf isHutchshelf Then
                    If cHutchShelf(Index).Options <> "" And cHutchShelf(Index).ON_Counter > 0 Then OptionY = cHutchShelf(Index).Options
                ElseIf isOverhead Then
                    If cOverhead(Index).Options <> "" And cOverhead(Index).ON_Counter > 0 Then OptionY = cOverhead(Index).Options
                ElseIf isAccessoryShelf1 Then
                    ' Accessory shelf options come from prefixed fields of the cBase(Index)
                    ' record, not from a separate array.
                    If cBase(Index).AccessoryShelf1_Options <> "" And cBase(Index).AccessoryShelf1_ON_Counter > 0 Then OptionY = cBase(Index).AccessoryShelf1_Options
                ElseIf isAccessoryShelf2 Then
                    If cBase(Index).AccessoryShelf2_Options <> "" And cBase(Index).AccessoryShelf2_ON_Counter > 0 Then OptionY = cBase(Index).AccessoryShelf2_Options
                ElseIf isFillerPanel Then
                    If cFillerPanel(Index).Options <> "" And cFillerPanel(Index).ON_Counter > 0 Then OptionY = cFillerPanel(Index).Options
                Else
                    ' The storage-back string is taken without the counter check; an empty or
                    ' unset value still leaves OptionY empty, and the write below is skipped.
                    OptionY = cBase(Index).StorageBack_Options
                End If

                ' Option strings built by ReadCatalogTempFile put one space after every option
                ' name, e.g. "A B ", so after the replace every separator, including the trailing
                ' one, becomes character 160.
                If OptionY <> "" Then
                    OptionY = OptionY.Replace(" ", Convert.ToChar(160)) ' spaceを16進数のA0に変換
                    ' A failure while writing the option file is swallowed, so the reader still
                    ' runs with whatever file Y holds.
                    Try
                        Call cCatalogReader.WriteOptionToTempFile(OptionY, sTempFileNameY)
                    Catch
                    End Try
                End If
            End If

            RunCatalog = True

            ' CatalogCode and runInsideProjectSpec are passed through unchanged. The reader is
            ' given file X to fill with its output and file Y holding any current options. X is
            ' parsed as soon as this call returns.
            cCatalogReader.GetCatalogReader(CatalogCode, sP, sTempFileNameX, sTempFileNameY, runInsideProjectSpec)

            ' Lets pending window messages be processed before the output is parsed.
            Application.DoEvents()

            ' ReadCatalogTempFile deletes both files itself once it has read them, but not on its
            ' two early exits. The deletes in Finally below handle those cases, and File.Delete
            ' does not throw when the file is already gone.
            Call ReadCatalogTempFile(Index, sTempFileNameX, sTempFileNameY, isBase, isStorageTop, isStanchionkit, isHutchshelf, isOverhead, EditOption, isAccessoryShelf1, isAccessoryShelf2, isFillerPanel)

        Catch ex As Exception
            ' Any exception not caught further in ends here and is shown in full under sTITLE.
            ' This includes one from the counting passes or from the copy into the item arrays, so
            ' the target may be left partly updated.
            MsgBox(ex.ToString, MsgBoxStyle.Information, sTITLE)
        Finally
            ' Runs on success and failure alike. A Nothing name means GetTempFileName failed
            ' before that file existed, so there is nothing to delete for it.
            RunCatalog = False
            'tempファイルを捨てる
            If sTempFileNameX IsNot Nothing Then File.Delete(sTempFileNameX)
            If sTempFileNameY IsNot Nothing Then File.Delete(sTempFileNameY)
        End Try

    End Sub

    '（オプションを含めて）あるアイテムの数を調べる
    Public Function OptionCount(ByVal sTempfilenameX As String) As Integer
        ' Counts lines whose first three characters, trimmed and upper-cased, are PO=, one per
        ' option across all groups. ReadCatalogTempFile uses this total as the second bound of its
        ' option arrays. Each line must be at least three characters long, because Substring(0, 3)
        ' throws on a shorter one and nothing in this function catches it.
        Dim sTemp As String = Nothing
        Dim iTEMP As Integer
        Using streamreader As New StreamReader(sTempfilenameX)

        While (streamreader.Peek <> -1)
            sTemp = streamreader.ReadLine
            sTemp = Trim(UCase(sTemp.Substring(0, 3)))

            Select Case sTemp

                Case "PO="  'オプション
                    iTEMP = iTEMP + 1

            End Select
        End While

        streamreader.Close()
        End Using

        ' An empty file gives 0.
        OptionCount = iTEMP
    End Function

    '（オプションを含めて）あるアイテムのグループ・テーブルの数
    Public Function GTableCount(ByVal sTempfilenameX As String) As Integer
        ' Counts group-table lines G0= through G9= in any order, counting a repeated key again
        ' each time it appears. A line can match at most one digit, so it adds one at most. A
        ' two-digit key such as G10= is not counted, because only the first three characters are
        ' compared. Lines have the same three-character minimum as in OptionCount.
        Dim sTemp As String = Nothing
        Dim iTEMP As Integer
        Dim i As Integer
        Using streamreader As New StreamReader(sTempfilenameX)

        While (streamreader.Peek <> -1)
            sTemp = streamreader.ReadLine
            sTemp = Trim(UCase(sTemp.Substring(0, 3)))

            For i = 0 To 9

                Select Case sTemp

                    Case "G" & CStr(i) & "="  'グループ・テーブル
                        iTEMP = iTEMP + 1

                End Select
            Next i
        End While

        streamreader.Close()
        End Using

        GTableCount = iTEMP
    End Function
    ''' <summary>
    ''' Counts options and groups first, then parses file X into local arrays indexed by group
    ''' number and option position. It then copies the results into the target chosen by the same
    ''' flag order as in CatalogReader, replacing that target's previous data.
    ''' </summary>
    Public Sub ReadCatalogTempFile(ByVal Index As Integer, ByVal sTempfilenameX As String, ByVal sTempFileNameY As String, ByVal isBase As Boolean, _
                                    Optional ByVal isStorageTop As Boolean = False, Optional ByVal isStanchionkit As Boolean = False, _
                                    Optional ByVal isHutchshelf As Boolean = False, Optional ByVal isOverhead As Boolean = False, Optional ByVal editOption As Boolean = False, _
                                    Optional ByVal isAccessoryShelf1 As Boolean = False, Optional ByVal isAccessoryShelf2 As Boolean = False, _
                                    Optional ByVal isFillerPanel As Boolean = False)

        Dim sTemp As String = Nothing
        Dim sTempArgument As String = Nothing

        ' Each count opens and reads the whole file on its own, before the parsing reader below is
        ' opened.
        Dim iOptionCount As Integer = OptionCount(sTempfilenameX)
        Dim iGTableCount As Integer = GTableCount(sTempfilenameX)
        ' Options listed without any G line still need a group row. Forcing one group here matches
        ' the PO= branch below, which moves IG from 0 to 1. For example, two PO= lines and no G
        ' lines give array bounds (1, 2).
        If iOptionCount > 0 And iGTableCount <= 0 Then iGTableCount = 1

        Dim streamreader As New StreamReader(sTempfilenameX)

        ' Outside editing, an empty output sets Cancel and leaves the target unchanged. When
        ' editing, output with no PO= lines also leaves the target unchanged, without touching
        ' Cancel. Both exits return before the files are deleted here, leaving that to
        ' CatalogReader.
        If Not editOption Then
            If streamreader.Peek = -1 Then
                Cancel = True
                streamreader.Close()
                Exit Sub
            End If
        ElseIf iOptionCount = 0 Then
            streamreader.Close()
            Exit Sub
        End If

        '変数・配列の初期化

        Dim sPN As String = Nothing
        Dim sPD As String = Nothing
        Dim sPL As String = Nothing
        Dim sWT As String = Nothing
        Dim sPZ As String = Nothing
        Dim sIM As String = Nothing
        Dim sCG As String = Nothing
        Dim sVO As String = Nothing


        ' IG is the current group number and IO the option position within it. Both stay 0 until a
        ' G or PO line moves them.
        Dim IG As Integer
        Dim IO As Integer

        ' Arrays are bounded by the group count and the total option count. Index 0 in both
        ' dimensions is never copied out, because the copy loops start at 1. The total is enough
        ' for any one group, since a group cannot hold more PO= lines than the whole file.
        Dim sOGs(iGTableCount, iOptionCount) As String
        Dim sONs(iGTableCount, iOptionCount) As String
        Dim sODs(iGTableCount, iOptionCount) As String
        Dim sOLs(iGTableCount, iOptionCount) As String
        Dim sONsO2(iGTableCount, iOptionCount) As String
        ' Holds each group's option count, set as each PO= line is read. A group with no PO= lines
        ' keeps 0 and so copies nothing.
        Dim iONlevel() As Integer
        ReDim Preserve iONlevel(iGTableCount)

        'カタログ・リーダー・ファブで拾ってくるデータを見ながら

        '１
        Try
            While streamreader.Peek <> -1
                sTemp = streamreader.ReadLine
                ' The argument is taken before the key is upper-cased, so values keep their case
                ' while keys match in any case. A line shorter than three characters throws here
                ' and is handled by the Catch below.
                sTempArgument = Trim(sTemp.Substring(3))
                sTemp = Trim(UCase(sTemp.Substring(0, 3)))

                Select Case sTemp


                    Case "PN="  '品番
                        sPN = sTempArgument

                    Case "PD="  'アイテム・ディスクリプション
                        sPD = sTempArgument

                    Case "PL="  'リスト・プライス
                        sPL = sTempArgument

                    Case "WT="  '重量
                        sWT = sTempArgument

                    Case "PZ="  '寸法情報
                        sPZ = sTempArgument

                    Case "IM="  'イメージ
                        sIM = sTempArgument

                    Case "CG="  'キーワード
                        sCG = sTempArgument

                    Case "VO="  'ICE用のID
                        sVO = sTempArgument

                    ' This case expression uses the current IG, so it matches only the next group
                    ' in sequence: G0= while IG is 0, then G1=, and so on. A match opens the next
                    ' group and restarts the option position. A G line out of sequence is ignored,
                    ' and later options stay in the current group. Trace: G0=, PO=, PO=, G1=, PO=
                    ' gives iONlevel(1) = 2 and iONlevel(2) = 1.
                    Case "G" & CStr(IG) & "="  'グループ・テーブル
                        IG = IG + 1
                        IO = 0

                    ' Each PO= opens a new option slot in the current group. The OG=, ON=, OD= and
                    ' OL= lines after it fill that slot, so they must follow their PO= line. Lines
                    ' of those kinds that come before any PO= in a group land at position 0 and
                    ' are not copied out.
                    Case "PO="  'オプション
                        IO = IO + 1
                        If IG = 0 Then
                            IG = IG + 1
                        End If
                        iONlevel(IG) = IO

                    Case "OG="  'オプション・グループ・ネーム
                        sOGs(IG, IO) = sTempArgument

                    Case "ON="  'オプション・ネーム
                        sONs(IG, IO) = sTempArgument

                    Case "OD="  'オプション・ディスクリプション
                        sODs(IG, IO) = sTempArgument

                    Case "OL="  'オプション・リスト・プライス
                        sOLs(IG, IO) = sTempArgument

                End Select

            End While
        Catch ex As Exception
            ' A parse failure is reported by its message only. The Finally block still closes and
            ' deletes the files, and the steps below then store whatever was gathered before the
            ' failure.
            MsgBox(ex.Message, MsgBoxStyle.Information, "Reading Catalog")
        Finally
            ' Both files are deleted as soon as they are read, so the copy below works only from
            ' the local arrays.
            streamreader.Close()

            'tempファイルを捨てる
            File.Delete(sTempfilenameX)
            File.Delete(sTempFileNameY)
        End Try
        '２
        If isBase Then
            ' Each target gets the same copy: header fields first, then counters, then option
            ' arrays that are ReDimmed without Preserve. The ReDim drops the target's previous
            ' options before the new ones are copied in.
            With cBase(Index)

                .sifData.PD = sPD
                .sifData.PL = sPL
                .sifData.WT = sWT
                .sifData.PZ = sPZ
                .sifData.IM = sIM
                .sifData.CG = sCG
                .sifData.VO = sVO


                .ON_Counter = iOptionCount
                .GTable_Counter = iGTableCount
                ' ON_Level gets indexes 0 to the group count; index 0 is never set.
                ReDim .ON_Level(iGTableCount)
                ReDim .sifData.ONs(iGTableCount, iOptionCount)
                ReDim .sifData.ODs(iGTableCount, iOptionCount)
                ReDim .sifData.OGs(iGTableCount, iOptionCount)
                ReDim .sifData.OLs(iGTableCount, iOptionCount)

                '３
                'オプション表示用
                .Options = ""
                .OptionDescriptions = ""
                .Complete = True
                ' Options and OptionDescriptions are rebuilt as each value followed by one space,
                ' in group order and then option order. Two options A and B in group 1 and one
                ' option C in group 2 give "A B C ". CatalogReader passes this string back to the
                ' reader when editing.
                For IG = 1 To .GTable_Counter
                    '４
                    '対象オプションの数
                    .ON_Level(IG) = iONlevel(IG)
                    '５
                    For IO = 1 To .ON_Level(IG)

                        '６
                        .sifData.ONs(IG, IO) = sONs(IG, IO)

                        ' "?" and "??" mark an option with no choice made. Complete starts True
                        ' and any such option clears it. With no options it stays True.
                        If cBase(Index).sifData.ONs(IG, IO) = "??" Or _
                        cBase(Index).sifData.ONs(IG, IO) = "?" Then
                            cBase(Index).Complete = False
                        End If

                        .sifData.ODs(IG, IO) = sODs(IG, IO)

                        'オプション表示用
                        .Options = .Options & sONs(IG, IO) & " "
                        .OptionDescriptions = .OptionDescriptions & sODs(IG, IO) & " "

                        .sifData.OGs(IG, IO) = sOGs(IG, IO)
                        .sifData.OLs(IG, IO) = sOLs(IG, IO)
                    Next
                    '２
                Next

            End With
        ElseIf isStorageTop Then
            ' Fills cStorageTop(Index) with the same steps as the base branch, using its own
            ' counters, option strings and sifData.
            With cStorageTop(Index)
                .Complete = True

                .sifData.PD = sPD
                .sifData.PL = sPL
                .sifData.WT = sWT
                .sifData.PZ = sPZ
                .sifData.IM = sIM
                .sifData.CG = sCG
                .sifData.VO = sVO


                .ON_Counter = iOptionCount
                .GTable_Counter = iGTableCount
                ReDim .ON_Level(iGTableCount)
                ReDim .sifData.ONs(iGTableCount, iOptionCount)
                ReDim .sifData.ODs(iGTableCount, iOptionCount)
                ReDim .sifData.OGs(iGTableCount, iOptionCount)
                ReDim .sifData.OLs(iGTableCount, iOptionCount)

                '３
                'オプション表示用
                .Options = ""
                .OptionDescriptions = ""
                For IG = 1 To .GTable_Counter
                    '４
                    '対象オプションの数
                    .ON_Level(IG) = iONlevel(IG)
                    '５
                    For IO = 1 To .ON_Level(IG)

                        '６
                        .sifData.ONs(IG, IO) = sONs(IG, IO)

                        If cStorageTop(Index).sifData.ONs(IG, IO) = "??" Or _
                        cStorageTop(Index).sifData.ONs(IG, IO) = "?" Then
                            cStorageTop(Index).Complete = False
                        End If

                        .sifData.ODs(IG, IO) = sODs(IG, IO)

                        'オプション表示用
                        .Options = .Options & sONs(IG, IO) & " "
                        .OptionDescriptions = .OptionDescriptions & sODs(IG, IO) & " "

                        .sifData.OGs(IG, IO) = sOGs(IG, IO)
                        .sifData.OLs(IG, IO) = sOLs(IG, IO)
                    Next
                    '２
                Next

            End With
        ElseIf isStanchionkit Then
            ' Fills cStanchionKit(Index) the same way; its Complete flag is reset here before any
            ' option is checked.
            With cStanchionKit(Index)
                .Complete = True

                .sifData.PD = sPD
                .sifData.PL = sPL
                .sifData.WT = sWT
                .sifData.PZ = sPZ
                .sifData.IM = sIM
                .sifData.CG = sCG
                .sifData.VO = sVO


                .ON_Counter = iOptionCount
                .GTable_Counter = iGTableCount
                ReDim .ON_Level(iGTableCount)
                ReDim .sifData.ONs(iGTableCount, iOptionCount)
                ReDim .sifData.ODs(iGTableCount, iOptionCount)
                ReDim .sifData.OGs(iGTableCount, iOptionCount)
                ReDim .sifData.OLs(iGTableCount, iOptionCount)

                '３
                'オプション表示用
                .Options = ""
                .OptionDescriptions = ""
                For IG = 1 To .GTable_Counter
                    '４
                    '対象オプションの数
                    .ON_Level(IG) = iONlevel(IG)
                    '５
                    For IO = 1 To .ON_Level(IG)

                        '６
                        .sifData.ONs(IG, IO) = sONs(IG, IO)

                        If cStanchionKit(Index).sifData.ONs(IG, IO) = "??" Or _
                        cStanchionKit(Index).sifData.ONs(IG, IO) = "?" Then
                            cStanchionKit(Index).Complete = False
                        End If

                        .sifData.ODs(IG, IO) = sODs(IG, IO)

                        'オプション表示用
                        .Options = .Options & sONs(IG, IO) & " "
                        .OptionDescriptions = .OptionDescriptions & sODs(IG, IO) & " "

                        .sifData.OGs(IG, IO) = sOGs(IG, IO)
                        .sifData.OLs(IG, IO) = sOLs(IG, IO)
                    Next
                    '２
                Next

            End With
        ElseIf isHutchshelf Then
            ' Fills cHutchShelf(Index) the same way, replacing its previous options in full.
            With cHutchShelf(Index)
                .Complete = True

                .sifData.PD = sPD
                .sifData.PL = sPL
                .sifData.WT = sWT
                .sifData.PZ = sPZ
                .sifData.IM = sIM
                .sifData.CG = sCG
                .sifData.VO = sVO


                .ON_Counter = iOptionCount
                .GTable_Counter = iGTableCount
                ReDim .ON_Level(iGTableCount)
                ReDim .sifData.ONs(iGTableCount, iOptionCount)
                ReDim .sifData.ODs(iGTableCount, iOptionCount)
                ReDim .sifData.OGs(iGTableCount, iOptionCount)
                ReDim .sifData.OLs(iGTableCount, iOptionCount)

                '３
                'オプション表示用
                .Options = ""
                .OptionDescriptions = ""
                For IG = 1 To .GTable_Counter
                    '４
                    '対象オプションの数
                    .ON_Level(IG) = iONlevel(IG)
                    '５
                    For IO = 1 To .ON_Level(IG)

                        '６
                        .sifData.ONs(IG, IO) = sONs(IG, IO)

                        If cHutchShelf(Index).sifData.ONs(IG, IO) = "??" Or _
                        cHutchShelf(Index).sifData.ONs(IG, IO) = "?" Then
                            cHutchShelf(Index).Complete = False
                        End If

                        .sifData.ODs(IG, IO) = sODs(IG, IO)

                        'オプション表示用
                        .Options = .Options & sONs(IG, IO) & " "
                        .OptionDescriptions = .OptionDescriptions & sODs(IG, IO) & " "

                        .sifData.OGs(IG, IO) = sOGs(IG, IO)
                        .sifData.OLs(IG, IO) = sOLs(IG, IO)
                    Next
                    '２
                Next

            End With
        ElseIf isOverhead Then
            ' Fills cOverhead(Index) the same way, replacing its previous options in full.
            With cOverhead(Index)
                .Complete = True

                .sifData.PD = sPD
                .sifData.PL = sPL
                .sifData.WT = sWT
                .sifData.PZ = sPZ
                .sifData.IM = sIM
                .sifData.CG = sCG
                .sifData.VO = sVO

                .ON_Counter = iOptionCount
                .GTable_Counter = iGTableCount
                ReDim .ON_Level(iGTableCount)
                ReDim .sifData.ONs(iGTableCount, iOptionCount)
                ReDim .sifData.ODs(iGTableCount, iOptionCount)
                ReDim .sifData.OGs(iGTableCount, iOptionCount)
                ReDim .sifData.OLs(iGTableCount, iOptionCount)

                '３
                'オプション表示用
                .Options = ""
                .OptionDescriptions = ""
                For IG = 1 To .GTable_Counter
                    '４
                    '対象オプションの数
                    .ON_Level(IG) = iONlevel(IG)
                    '５
                    For IO = 1 To .ON_Level(IG)

                        '６
                        .sifData.ONs(IG, IO) = sONs(IG, IO)

                        If cOverhead(Index).sifData.ONs(IG, IO) = "??" Or _
                        cOverhead(Index).sifData.ONs(IG, IO) = "?" Then
                            cOverhead(Index).Complete = False
                        End If

                        .sifData.ODs(IG, IO) = sODs(IG, IO)

                        'オプション表示用
                        .Options = .Options & sONs(IG, IO) & " "
                        .OptionDescriptions = .OptionDescriptions & sODs(IG, IO) & " "

                        .sifData.OGs(IG, IO) = sOGs(IG, IO)
                        .sifData.OLs(IG, IO) = sOLs(IG, IO)
                    Next
                    '２
                Next

            End With
        ElseIf isAccessoryShelf1 Then
            ' Accessory shelf 1 data lives in prefixed fields of the cBase(Index) record. This
            ' branch replaces only those fields and leaves the base's own sifData, Options and
            ' Complete untouched.
            With cBase(Index)

                .AccessoryShelf1_sifData.PD = sPD
                .AccessoryShelf1_sifData.PL = sPL
                .AccessoryShelf1_sifData.WT = sWT
                .AccessoryShelf1_sifData.PZ = sPZ
                .AccessoryShelf1_sifData.IM = sIM
                .AccessoryShelf1_sifData.CG = sCG
                .AccessoryShelf1_sifData.VO = sVO


                .AccessoryShelf1_ON_Counter = iOptionCount
                .AccessoryShelf1_GTable_Counter = iGTableCount
                ReDim .AccessoryShelf1_ON_Level(iGTableCount)
                ReDim .AccessoryShelf1_sifData.ONs(iGTableCount, iOptionCount)
                ReDim .AccessoryShelf1_sifData.ODs(iGTableCount, iOptionCount)
                ReDim .AccessoryShelf1_sifData.OGs(iGTableCount, iOptionCount)
                ReDim .AccessoryShelf1_sifData.OLs(iGTableCount, iOptionCount)

                '３
                'オプション表示用
                .AccessoryShelf1_Options = ""
                .AccessoryShelf1_OptionDescriptions = ""
                .AccessoryShelf1_Complete = True
                For IG = 1 To .AccessoryShelf1_GTable_Counter
                    '４
                    '対象オプションの数
                    .AccessoryShelf1_ON_Level(IG) = iONlevel(IG)
                    '５
                    For IO = 1 To .AccessoryShelf1_ON_Level(IG)

                        '６
                        .AccessoryShelf1_sifData.ONs(IG, IO) = sONs(IG, IO)

                        If cBase(Index).AccessoryShelf1_sifData.ONs(IG, IO) = "??" Or _
                        cBase(Index).AccessoryShelf1_sifData.ONs(IG, IO) = "?" Then
                            cBase(Index).AccessoryShelf1_Complete = False
                        End If

                        .AccessoryShelf1_sifData.ODs(IG, IO) = sODs(IG, IO)

                        'オプション表示用
                        .AccessoryShelf1_Options = .AccessoryShelf1_Options & sONs(IG, IO) & " "
                        .AccessoryShelf1_OptionDescriptions = .AccessoryShelf1_OptionDescriptions & sODs(IG, IO) & " "

                        .AccessoryShelf1_sifData.OGs(IG, IO) = sOGs(IG, IO)
                        .AccessoryShelf1_sifData.OLs(IG, IO) = sOLs(IG, IO)
                    Next
                    '２
                Next

            End With
        ElseIf isAccessoryShelf2 Then
            ' Same as the accessory shelf 1 branch, but for the AccessoryShelf2 fields of
            ' cBase(Index), leaving shelf 1 and the base's own fields untouched.
            With cBase(Index)

                .AccessoryShelf2_sifData.PD = sPD
                .AccessoryShelf2_sifData.PL = sPL
                .AccessoryShelf2_sifData.WT = sWT
                .AccessoryShelf2_sifData.PZ = sPZ
                .AccessoryShelf2_sifData.IM = sIM
                .AccessoryShelf2_sifData.CG = sCG
                .AccessoryShelf2_sifData.VO = sVO


                .AccessoryShelf2_ON_Counter = iOptionCount
                .AccessoryShelf2_GTable_Counter = iGTableCount
                ReDim .AccessoryShelf2_ON_Level(iGTableCount)
                ReDim .AccessoryShelf2_sifData.ONs(iGTableCount, iOptionCount)
                ReDim .AccessoryShelf2_sifData.ODs(iGTableCount, iOptionCount)
                ReDim .AccessoryShelf2_sifData.OGs(iGTableCount, iOptionCount)
                ReDim .AccessoryShelf2_sifData.OLs(iGTableCount, iOptionCount)

                '３
                'オプション表示用
                .AccessoryShelf2_Options = ""
                .AccessoryShelf2_OptionDescriptions = ""
                .AccessoryShelf2_Complete = True
                For IG = 1 To .AccessoryShelf2_GTable_Counter
                    '４
                    '対象オプションの数
                    .AccessoryShelf2_ON_Level(IG) = iONlevel(IG)
                    '５
                    For IO = 1 To .AccessoryShelf2_ON_Level(IG)

                        '６
                        .AccessoryShelf2_sifData.ONs(IG, IO) = sONs(IG, IO)

                        If cBase(Index).AccessoryShelf2_sifData.ONs(IG, IO) = "??" Or _
                        cBase(Index).AccessoryShelf2_sifData.ONs(IG, IO) = "?" Then
                            cBase(Index).AccessoryShelf2_Complete = False
                        End If

                        .AccessoryShelf2_sifData.ODs(IG, IO) = sODs(IG, IO)

                        'オプション表示用
                        .AccessoryShelf2_Options = .AccessoryShelf2_Options & sONs(IG, IO) & " "
                        .AccessoryShelf2_OptionDescriptions = .AccessoryShelf2_OptionDescriptions & sODs(IG, IO) & " "

                        .AccessoryShelf2_sifData.OGs(IG, IO) = sOGs(IG, IO)
                        .AccessoryShelf2_sifData.OLs(IG, IO) = sOLs(IG, IO)
                    Next
                    '２
                Next

            End With
        ElseIf isFillerPanel Then
            ' Fills cFillerPanel(Index) the same way, replacing its previous options in full.
            With cFillerPanel(Index)
                .Complete = True

                .sifData.PD = sPD
                .sifData.PL = sPL
                .sifData.WT = sWT
                .sifData.PZ = sPZ
                .sifData.IM = sIM
                .sifData.CG = sCG
                .sifData.VO = sVO


                .ON_Counter = iOptionCount
                .GTable_Counter = iGTableCount
                ReDim .ON_Level(iGTableCount)
                ReDim .sifData.ONs(iGTableCount, iOptionCount)
                ReDim .sifData.ODs(iGTableCount, iOptionCount)
                ReDim .sifData.OGs(iGTableCount, iOptionCount)
                ReDim .sifData.OLs(iGTableCount, iOptionCount)

                '３
                'オプション表示用
                .Options = ""
                .OptionDescriptions = ""
                For IG = 1 To .GTable_Counter
                    '４
                    '対象オプションの数
                    .ON_Level(IG) = iONlevel(IG)
                    '５
                    For IO = 1 To .ON_Level(IG)

                        '６
                        .sifData.ONs(IG, IO) = sONs(IG, IO)

                        If cFillerPanel(Index).sifData.ONs(IG, IO) = "??" Or _
                        cFillerPanel(Index).sifData.ONs(IG, IO) = "?" Then
                            cFillerPanel(Index).Complete = False
                        End If

                        .sifData.ODs(IG, IO) = sODs(IG, IO)

                        'オプション表示用
                        .Options = .Options & sONs(IG, IO) & " "
                        .OptionDescriptions = .OptionDescriptions & sODs(IG, IO) & " "

                        .sifData.OGs(IG, IO) = sOGs(IG, IO)
                        .sifData.OLs(IG, IO) = sOLs(IG, IO)
                    Next
                    '２
                Next

            End With
        Else
            ' Reached when no flag is set. It writes the StorageBack fields of cBase(Index),
            ' matching CatalogReader's fallback, which reads StorageBack_Options.
            With cBase(Index)

                .StorageBack_sifData.PD = sPD
                .StorageBack_sifData.PL = sPL
                .StorageBack_sifData.WT = sWT
                .StorageBack_sifData.PZ = sPZ
                .StorageBack_sifData.IM = sIM
                .StorageBack_sifData.CG = sCG
                .StorageBack_sifData.VO = sVO


                .StorageBack_ON_Counter = iOptionCount
                .StorageBack_GTable_Counter = iGTableCount
                ReDim .StorageBack_ON_Level(iGTableCount)
                ReDim .StorageBack_sifData.ONs(iGTableCount, iOptionCount)
                ReDim .StorageBack_sifData.ODs(iGTableCount, iOptionCount)
                ReDim .StorageBack_sifData.OGs(iGTableCount, iOptionCount)
                ReDim .StorageBack_sifData.OLs(iGTableCount, iOptionCount)

                '３
                'オプション表示用
                .StorageBack_Options = ""
                .StorageBack_OptionDescriptions = ""
                .StorageBack_Complete = True
                For IG = 1 To .StorageBack_GTable_Counter
                    '４
                    '対象オプションの数
                    .StorageBack_ON_Level(IG) = iONlevel(IG)
                    '５
                    For IO = 1 To .StorageBack_ON_Level(IG)

                        '６
                        .StorageBack_sifData.ONs(IG, IO) = sONs(IG, IO)

                        If cBase(Index).StorageBack_sifData.ONs(IG, IO) = "??" Or _
                        cBase(Index).StorageBack_sifData.ONs(IG, IO) = "?" Then
                            cBase(Index).StorageBack_Complete = False
                        End If

                        .StorageBack_sifData.ODs(IG, IO) = sODs(IG, IO)

                        'オプション表示用
                        .StorageBack_Options = .StorageBack_Options & sONs(IG, IO) & " "
                        .StorageBack_OptionDescriptions = .StorageBack_OptionDescriptions & sODs(IG, IO) & " "

                        .StorageBack_sifData.OGs(IG, IO) = sOGs(IG, IO)
                        .StorageBack_sifData.OLs(IG, IO) = sOLs(IG, IO)
                    Next
                    '２
                Next

            End With

        End If

    End Sub
End Module
