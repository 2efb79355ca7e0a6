''' <summary>
''' Gets catalog data for one tile or frame panel from an external catalog reader and loads it into
''' the shared cTile or cPanel entry at Index. GetCatalogReader creates two temporary files: one for
''' the reader's output and one for options to load in advance. When editing, it fills the options
''' file from the object's stored option string. It then calls the reader and passes both paths to
''' ReadCatalogTempFile. That routine first scans the output twice, with OptionCount and
''' GTableCount, to size its arrays. It then parses each "XX=value" line into group/option tables
''' and deletes both temporary files.
''' </summary>
Module mReadCatalog

	Sub GetCatalogReader(ByVal Index As Integer, ByVal sP As String, Optional ByVal isFrame As Boolean = False, Optional ByVal isTopTrim As Boolean = False, Optional ByVal EditOption As Boolean = False)
		' Output file that the external reader fills with "XX=value" lines; ReadCatalogTempFile
		' reads it and then deletes it.
		Dim sTempFilename As String = System.IO.Path.GetTempFileName()
		Dim ts As System.IO.FileStream
		ts = New System.IO.FileStream(sTempFilename, IO.FileMode.Create)

		' Options file handed to the reader; it stays empty unless EditOption fills it below.
		Dim sTempFileName_Options As String = System.IO.Path.GetTempFileName()
		Dim tsOptions As System.IO.FileStream
		tsOptions = New System.IO.FileStream(sTempFileName_Options, IO.FileMode.Create)

		' Close the file before trying to open it.
		'---------------------------------------------------------
		ts.Close()
		tsOptions.Close()

		'---Setting up Option
		'----------------------------------------------------------------
		Dim sOptions As String = Nothing

		'---When EditOption is True then Catalog is pre-loaded with options.
		'----------------------------------------------------------------
		If EditOption = True Then
			' Each stored string is reused only when its counter is positive and the string is not
			' empty, so an object that was never read, or was cleared, sends an empty options
			' file.
			If IsFrame = True Then
				If isTopTrim Then
					If (cPanel(Index).TopTrimON_Counter > 0 And cPanel(Index).TopTrimOptions <> "") Then
						sOptions = cPanel(Index).TopTrimOptions
					End If
				Else
					If (cPanel(Index).FrameON_Counter > 0 And cPanel(Index).FrameOptions <> "") Then
						sOptions = cPanel(Index).FrameOptions
					End If
				End If
			Else
				If (cTile(Index).TileON_Counter > 0 And cTile(Index).TileOptions <> "") Then
					sOptions = cTile(Index).TileOptions
				End If
			End If

			'---Convert String to Temp File
			'---for performance reason so the call of Add of Component in VB6 is not used.
			'----------------------------------------------------------------
			If sOptions <> "" Then
				' The stored string separates option codes with ordinary spaces (see how
				' TileOptions and FrameOptions are built); each space is replaced by character 160
				' before the string is written.
				sOptions = sOptions.Replace(" ", Convert.ToChar(160))
				' A failed write is ignored, which leaves the options file empty; the reader is
				' still called.
				Try
					PBComm.cCatalogReader.WriteOptionToTempFile(sOptions, sTempFileName_Options)

				Catch
				End Try

			End If

		End If

		' After this call, sTempFilename is expected to hold the catalog lines that
		' ReadCatalogTempFile parses next.
		PBComm.cCatalogReader.GetCatalogReader(CatalogCode, sP, sTempFilename, sTempFileName_Options, runInsideProjectSpec)
		System.Windows.Forms.Application.DoEvents()

		ReadCatalogTempFile(Index, sTempFilename, sTempFileName_Options, isFrame, isTopTrim, EditOption)



	End Sub

	''' <summary>
	''' Counts lines whose first three characters, upper-cased, are "PO="; the count sizes the
	''' option dimension of the arrays. Every line needs at least three characters, or Substring
	''' throws.
	''' </summary>
	Public Function OptionCount(ByVal sTempfilenameX As String) As Integer

		Dim sLineXX As String
		Dim iOptCounter As Integer

		Dim trX As New System.IO.StreamReader(sTempfilenameX)
		Do While trX.Peek <> -1

			sLineXX = trX.ReadLine
			sLineXX = Trim(UCase(sLineXX.Substring(0, 3)))
			Select Case sLineXX

				Case "PO="
					iOptCounter += 1


			End Select

		Loop

		trX.Close()

		Return iOptCounter

	End Function

	''' <summary>
	''' Counts group lines "G0=" through "G9=". The inner loop compares each line against all ten
	''' prefixes, but a line can match only one of them, so it adds at most 1. A "G10=" line reads
	''' as "G10" and is not counted.
	''' </summary>
	Public Function GTableCount(ByVal sTempfilenameX As String) As Integer

		Dim sLineXX As String
		Dim iGTable_Counter As Integer

		Dim trX As New System.IO.StreamReader(sTempfilenameX)
		Do While trX.Peek <> -1

			sLineXX = trX.ReadLine
			sLineXX = Trim(UCase(sLineXX.Substring(0, 3)))

			For i As Integer = 0 To 9

				Select Case sLineXX

					Case "G" & i & "="
						iGTable_Counter += 1

				End Select
			Next

		Loop

		trX.Close()

		Return iGTable_Counter

	End Function


	''' <summary>
	''' Arrays are indexed (group, option) from 1; row and column 0 are left unused by the copy
	''' loops at the end.
	''' </summary>
	Sub ReadCatalogTempFile(ByVal Index As Integer, ByVal sTempfilenameX As String, ByVal sTempFileNameY As String, ByVal isFrame As Boolean, Optional ByVal isTopTrim As Boolean = False, Optional ByVal editOption As Boolean = False)

		Dim iOptionCount As Integer = OptionCount(sTempfilenameX)
		Dim iGTableCount As Integer = GTableCount(sTempfilenameX)
		Dim sLine As String

		' Options with no G lines are treated as one group, which matches the PO= case below that
		' opens group 1 when no group is active. For example, 3 PO= lines and no G lines give
		' arrays sized (1, 3).
		If iOptionCount > 0 AndAlso iGTableCount <= 0 Then iGTableCount = 1


		Dim sON(,) As String
		Dim Counter() As Integer
		Dim sOD(,) As String
		Dim sOG(,) As String
		Dim sOL(,) As String

		Dim strGTable(,) As String
		Dim sPN As String
		Dim sPD As String
		Dim sPL As String
		Dim sWT As String
		Dim sPZ As String
		Dim sIM As String
		Dim sCG As String
		Dim sVO As String
		Dim ONi As Integer
		Dim j As Integer
		Dim Grp_Cntr As Integer

		Dim tR As New System.IO.StreamReader(sTempfilenameX)

		' Outside editing, an empty output means no selection: a tile is cleared, Cancel is set
		' and nothing is copied. When editing, a result with no options returns early and leaves
		' the stored data as it was.
		If Not editOption Then
			If tR.Peek = -1 Then
				If Not isFrame Then
					ClearTile(Index)
				End If
				Cancel = True
				Exit Sub
			End If
		ElseIf iOptionCount = 0 Then
			Exit Sub
		End If

		ReDim sON(iGTableCount, iOptionCount), sOD(iGTableCount, iOptionCount), sOG(iGTableCount, iOptionCount),
			sOL(iGTableCount, iOptionCount), strGTable(iGTableCount, iOptionCount)
		ReDim Preserve Counter(iGTableCount)


		Try

			Do While tR.Peek <> -1

				sLine = tR.ReadLine()
				' The value is taken before sLine is overwritten with its upper-cased
				' three-character key.
				Dim s2 As String = Trim(sLine.Substring(3))
				sLine = Trim(UCase(sLine.Substring(0, 3)))

				Select Case sLine
					Case "PN="
						sPN = s2
					Case "PD="
						sPD = s2
					Case "PL="
						sPL = s2
					Case "WT="
						sWT = s2
					Case "PZ="
						sPZ = s2
					Case "IM="
						sIM = s2
					Case "CG="
						sCG = s2
					Case "VO="
						sVO = s2

					' Matches only the next expected group number. With Grp_Cntr at 0 only "G0="
					' matches and opens group 1; then only "G1=" matches and opens group 2. A
					' group line out of sequence falls through unmatched.
					Case "G" & Grp_Cntr & "="
						Grp_Cntr += 1
						ONi = Grp_Cntr
						j = 0
					' Each PO= starts a new option in the current group. Counter is rewritten on
					' every PO=, so it ends up holding the group's last option number.
					Case "PO="
						j += 1
						If ONi = 0 Then
							Grp_Cntr += 1
							ONi = Grp_Cntr

						End If
						Counter(ONi) = j
					' OG/ON/OD/OL values fill the option most recently opened by PO=.
					Case "OG="
						sOG(ONi, j) = s2
					Case "ON="
						sON(ONi, j) = s2
					Case "OD="
						sOD(ONi, j) = s2
					Case "OL="
						sOL(ONi, j) = s2
				End Select
			Loop

		Catch ex As Exception
			' The message is shown and parsing stops, but Finally still deletes the temporary
			' files, and whatever was parsed so far is still copied below.
			MsgBox(ex.Message, MsgBoxStyle.Information, "Reading Catalog")
		Finally
			tR.Close()
			System.IO.File.Delete(sTempfilenameX)
			System.IO.File.Delete(sTempFileNameY)
		End Try


		If isFrame Then
			If isTopTrim Then
			Else
				With cPanel(Index)

					.sifData.PD = sPD
					.sifData.PL = sPL
					.sifData.WT = sWT
					.sifData.PZ = sPZ
					.sifData.IM = sIM
					.sifData.CG = sCG
					.sifData.VO = sVO
					.FrameON_Counter = iOptionCount
					.GTable_Counter = iGTableCount
					' ReDim without Preserve discards the panel's earlier option tables before the
					' new ones are copied in.
					ReDim .FrameON_Level(iGTableCount), .sifData.ONs(iGTableCount, iOptionCount), .sifData.ODs(iGTableCount, iOptionCount), .sifData.OGs(iGTableCount, iOptionCount),
						.sifData.OLs(iGTableCount, iOptionCount)

					.FrameOptions = ""
					.FrameOptionDescriptions = ""

					For i As Integer = 1 To .GTable_Counter
						.FrameON_Level(i) = Counter(i)
						For j = 1 To .FrameON_Level(i)
							.sifData.ONs(i, j) = sON(i, j)

							' Complete is overwritten for each option, so it ends up reflecting
							' only the last option copied. If there are no options, it keeps its
							' previous value.
							If .sifData.ONs(i, j) = "??" Or .sifData.ONs(i, j) = "?" Then
								.Complete = False
							Else : .Complete = True
							End If

							.sifData.ODs(i, j) = sOD(i, j)
							' Each ON value is followed by one space, for example "1K N SM ".
							' GetCatalogReader sends this string back when EditOption is set.
							.FrameOptions &= sON(i, j) & " " '---Store the NUmbers and not Description on Vb6
							.FrameOptionDescriptions &= sOD(i, j) & " "
							.sifData.OGs(i, j) = sOG(i, j)
							.sifData.OLs(i, j) = sOL(i, j)
						Next
					Next
				End With
			End If
		Else
			With cTile(Index)

				.sifData.PD = sPD
				.sifData.PL = sPL
				.sifData.WT = sWT
				.sifData.PZ = sPZ
				.sifData.IM = sIM
				.sifData.CG = sCG
				.sifData.VO = sVO
				.TileON_Counter = iOptionCount
				.GTable_Counter = iGTableCount
				ReDim .TileON_Level(iGTableCount), .sifData.ONs(iGTableCount, iOptionCount), .sifData.ODs(iGTableCount, iOptionCount), .sifData.OGs(iGTableCount, iOptionCount),
					.sifData.OLs(iGTableCount, iOptionCount)

				.TileOptions = ""
				.TileOptionDescriptions = ""

				'---Loop using the amount of Tables i.e. G0, G1, etc.
				For i As Integer = 1 To .GTable_Counter
					.TileON_Level(i) = Counter(i)

					'---Loop using the amount of Options found in each Table i.e. PO=, PO=, etc.
					For j = 1 To Counter(i)
						.sifData.OGs(i, j) = sOG(i, j)
						.sifData.ONs(i, j) = sON(i, j)

						If .sifData.ONs(i, j) = "??" Or .sifData.ONs(i, j) = "?" Then
							.Complete = False
						Else : .Complete = True
						End If

						.sifData.ODs(i, j) = sOD(i, j)
						.sifData.OLs(i, j) = sOL(i, j)

						'---.TileOptions contains all the Options (ON) values separate by a blank " " i.e. 1K N SM, etc.
						.TileOptions &= sON(i, j) & " "
						.TileOptionDescriptions &= sOD(i, j) & " "
					Next
				Next

			End With
		End If
	End Sub

End Module
