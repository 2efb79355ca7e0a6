' Defines the option enums for file-enclosure and workwall patterns, fills combo boxes with the
' heights and widths each pattern type and subtype allows, and converts enum values to and from
' display text and letter codes. The finder methods split a comma-separated list into the public
' AvailableHeight or AvailableWidth array. The combo-box methods call a finder first and then copy
' that array into the box, so each array holds only the result of the last lookup. PatternType and
' FindShelves3 are not declared in this class, so the subtype names and the shelf-based height
' list depend on state held elsewhere.
Imports SYRALIN.modPublicVar
Imports SYRALIN.modWorkwall
Public Class clsPatterns
    Public Enum FlipTopLocation
        None_FTU
        FTU_1
        FTU_2
    End Enum

    Public Enum Material
        None
        Veneer
        Laminate
    End Enum

    ''' <summary>
    ''' The explicit values 0 to 2 keep each member's numeric code fixed even if the members are
    ''' reordered.
    ''' </summary>
    Public Enum PlaceMent
        Default_Place = 0
        Ok_Place = 1
        NotOk_Place = 2
    End Enum

    ''' <summary>
    ''' NoneType is 0, so an unset PatternTypes variable reads as NoneType. AvailabelHeightForTypes
    ''' sends it into the workwall branch, while FindAvailableHeight and FindAvailableWidth match no
    ''' list for it.
    ''' </summary>
    Public Enum PatternTypes
        FileEnclosure = 1
        Workwall = 2
        NoneType = 0
    End Enum

    Public Enum HorizontalTypes
        NoneSubType = 0
        ReferenceReturn_L = 1
        ReferenceReturn_R = 2
        ReferenceTop = 3
        Horizontal = 4
        Shell = 5
        Portals = 6
        Unknow = 7

    End Enum

    Public Enum VerticalTypes
        VT_None = 0
        VT_Left
        VT_Right
        VT_Center
        VT_CenterLeft
        VT_CenterRight
    End Enum


    Public Enum PowerOptions
        NonePowered
        Circuit_3
        Circuit_4
        Hardwire
    End Enum

    ''' <summary>
    ''' The gaps in the values group the locations: the access door comes first, then inside,
    ''' both-side and outside receptacles, each with a base and a desk variant.
    ''' </summary>
    Public Enum PowerVerticalLocations
        NoneAccess = 0
        AccessDoor = 1


        BaseReceptacle_In = 2
        DeskReceptacle_In = 3


        BaseReceptacle_Both = 4
        DeskReceptacle_Both = 5


        BaseReceptacle_Out = 6
        DeskReceptacle_Out = 7
    End Enum

    ''' <summary>
    ''' The stored numbers are not the depths themselves, so reach the "22" and "42" text through
    ''' ConverteDepthToString and ConverteStringToDepth rather than the numeric value.
    ''' </summary>
    Enum Depth
        DP_0 = 0
        DP_22 = 11
        DP_42 = 22
    End Enum

    ''' <summary>
    ''' Each value is twice the nominal height in inches so that half-inch sizes fit whole numbers;
    ''' for example, 30.5 * 2 = 61. The file-enclosure heights (30 to 66) and the workwall heights
    ''' (44 to 92) all get distinct codes.
    ''' </summary>
    Enum CaseHeights
        CH_0 = 0
        CH_30 = 30.5 * 2 '61
        CH_42 = 42.5 * 2 '85
        CH_54 = 54.5 * 2 '109
        CH_66 = 66.5 * 2 '133

        CH_44 = 44.5 * 2 '89
        CH_60 = 60.5 * 2 '121
        CH_76 = 76.5 * 2 '153
        CH_92 = 92.5 * 2 '185

    End Enum

    ''' <summary>
    ''' Each value is also twice the width in inches, so CW_48 equals 96 while CW_96 is 192. Never
    ''' read a CaseWidths value as inches.
    ''' </summary>
    Enum CaseWidths
        CW_0 = 0
        CW_48 = 48 * 2 '96
        CW_60 = 60 * 2 '120
        CW_72 = 72 * 2 '144
        CW_84 = 84 * 2 '168
        CW_90 = 90 * 2 '180
        CW_96 = 96 * 2 '192
        CW_108 = 108 * 2 '216
        CW_120 = 120 * 2 '240
        CW_126 = 126 * 2 '252
        CW_144 = 144 * 2 '288
        CW_168 = 168 * 2 '336
    End Enum


    ''' <summary>
    ''' Filled by FindAvailableWidth and read by AddWidthToComboWidth. It is Nothing until the first
    ''' lookup and is replaced completely on every call.
    ''' </summary>
    Public AvailableWidth() As String

    ''' <summary>
    ''' Shared output of AvailabelHeightForTypes and FindAvailableHeight, so whichever ran last
    ''' decides its contents. It is Nothing before either one runs.
    ''' </summary>
    Public AvailableHeight() As String

    ''' <summary>
    ''' Chooses heights by type and subtype. File enclosures offer 30.5 to 66.5 inch, except
    ''' reference pieces, which stop at 42.5. Any other type, NoneType included, takes the workwall
    ''' branch, where Portals get only 92.5 and reference pieces only 44.5.
    ''' </summary>
    Sub AvailabelHeightForTypes(ByVal type As PatternTypes, _
                                ByVal subtype As HorizontalTypes)

        Dim AHT As String = ""

        If type = PatternTypes.FileEnclosure Then

            If subtype = HorizontalTypes.Shell Or subtype = HorizontalTypes.Horizontal Then
                AHT = "30.5 inch,42.5 inch,54.5 inch,66.5 inch"
            ElseIf subtype = HorizontalTypes.ReferenceReturn_L Or _
                subtype = HorizontalTypes.ReferenceReturn_R Or _
                subtype = HorizontalTypes.ReferenceTop Then

                AHT = "30.5 inch,42.5 inch"
            Else
                AHT = "30.5 inch,42.5 inch,54.5 inch,66.5 inch"

            End If

        Else
            'workwall

            If subtype = HorizontalTypes.Shell Or subtype = HorizontalTypes.Horizontal Then

                AHT = "44.5 inch,60.5 inch,76.5 inch,92.5 inch"

            ElseIf subtype = HorizontalTypes.Portals Then

                AHT = "92.5 inch"

            ElseIf subtype = HorizontalTypes.ReferenceTop _
                Or subtype = HorizontalTypes.ReferenceReturn_L _
                Or subtype = HorizontalTypes.ReferenceReturn_R Then

                AHT = "44.5 inch"

            Else
                AHT = "44.5 inch,60.5 inch,76.5 inch,92.5 inch"

            End If
        End If

        ' Split gives a zero-based array, so for "92.5 inch" UL is 0 and AvailableHeight ends up
        ' with a single entry.
        Dim TMS() As String = Split(AHT, ",")


        Dim LL As Integer
        Dim UL As Integer

        LL = TMS.GetLowerBound(0)
        UL = TMS.GetUpperBound(0)

        ' ReDim takes the upper bound, not the count, so it makes UL + 1 slots and discards the
        ' earlier contents.
        ReDim AvailableHeight(UL)


        For i As Integer = LL To UL

            ' Trim removes only outer spaces, so the space inside "30.5 inch" stays, and that full
            ' text is what the combo boxes show.
            AvailableHeight(i) = Trim(TMS(i))
        Next
    End Sub

    ''' <summary>
    ''' Chooses heights by whether a shelf is placed rather than by subtype: a workwall with a
    ''' shelf, where FindShelves3 returns 3, is limited to 92.5 inch. Unlike
    ''' AvailabelHeightForTypes, NoneType matches neither branch here and keeps the initial list
    ''' text.
    ''' </summary>
    Sub FindAvailableHeight(ByVal type As PatternTypes, ByVal shelfPlaced As Boolean)
        Dim AHT As String = ""
        If type = PatternTypes.FileEnclosure Then
            AHT = "30.5 inch,42.5 inch,54.5 inch,66.5 inch"
        ElseIf type = PatternTypes.Workwall Then
            If shelfPlaced Then
                If FindShelves3() = 3 Then
                    AHT = "92.5 inch"
                Else
                    AHT = "44.5 inch,60.5 inch,76.5 inch,92.5 inch"
                End If
            Else
                AHT = "44.5 inch,60.5 inch,76.5 inch,92.5 inch"
            End If
        End If

        Dim TMS() As String = Split(AHT, ",")


        Dim LL As Integer
        Dim UL As Integer

        LL = TMS.GetLowerBound(0)
        UL = TMS.GetUpperBound(0)

        ReDim AvailableHeight(UL)


        For i As Integer = LL To UL

            AvailableHeight(i) = Trim(TMS(i))
        Next
    End Sub


    ''' <summary>
    ''' Rebuilds the list through AvailabelHeightForTypes, not FindAvailableHeight, so shelf
    ''' placement plays no part. With the default NoneSubType, the Else branches give all four
    ''' heights.
    ''' </summary>
    Sub AddHeightToComboHeight(ByVal type As PatternTypes, _
                                ByVal cbo As ToolStripComboBox, _
                                Optional ByVal subtype As HorizontalTypes = HorizontalTypes.NoneSubType)

        AvailabelHeightForTypes(type, subtype)

        ' Clearing first stops the heights of an earlier type or subtype from piling up in the
        ' box.
        cbo.Items.Clear()

        For i As Integer = 0 To AvailableHeight.Length - 1

            cbo.Items.Add(AvailableHeight(i))

        Next
    End Sub


    ''' <summary>
    ''' Does the same for a standard ComboBox as the ToolStripComboBox overload above, so keep the
    ''' two in step when the lists change.
    ''' </summary>
    Sub AddHeightToComboHeight(ByVal type As PatternTypes, _
                                ByVal cbo As ComboBox, _
                                Optional ByVal subtype As HorizontalTypes = HorizontalTypes.NoneSubType)

        AvailabelHeightForTypes(type, subtype)

        cbo.Items.Clear()

        For i As Integer = 0 To AvailableHeight.Length - 1

            cbo.Items.Add(AvailableHeight(i))
        Next
    End Sub

    ''' <summary>
    ''' File enclosures have no Case Else, so NoneSubType and Unknow keep the initial text, just as
    ''' Portals does explicitly. Workwall subtypes that are not listed get the general six-width
    ''' list.
    ''' </summary>
    Sub FindAvailableWidth(ByVal type As PatternTypes, ByVal subtype As HorizontalTypes, ByVal cnfError As Boolean)
        Dim AWT As String = ""
        If type = PatternTypes.FileEnclosure Then

            Select Case subtype
                Case HorizontalTypes.Horizontal, HorizontalTypes.Shell

                    AWT = "60 inch,72 inch,84 inch,90 inch,108 inch,120 inch,126 inch,144 inch,168 inch"

                Case HorizontalTypes.ReferenceReturn_L, _
                     HorizontalTypes.ReferenceReturn_R, _
                     HorizontalTypes.ReferenceTop

                    AWT = "48 inch,60 inch,72 inch"

                Case HorizontalTypes.Portals

                    AWT = ""

            End Select

        ElseIf type = PatternTypes.Workwall Then

            Select Case subtype

                Case HorizontalTypes.Horizontal, HorizontalTypes.Shell

                    AWT = "72 inch,96 inch,120 inch"

                Case HorizontalTypes.Portals

                    AWT = "48 inch,60 inch,72 inch,84 inch,96 inch"

                Case HorizontalTypes.ReferenceReturn_L, _
                     HorizontalTypes.ReferenceReturn_R, _
                     HorizontalTypes.ReferenceTop

                    AWT = "48 inch,60 inch,72 inch"

                Case Else

                    AWT = "48 inch,60 inch,72 inch,84 inch,96 inch,120 inch"

            End Select
        Else
            AWT = ""
        End If

        ' Uses the same split-and-copy as the height finders; for workwall Portals, the five
        ' entries land in AvailableWidth(0) to AvailableWidth(4).
        Dim TMS() As String = Split(AWT, ",")

        Dim LL As Integer
        Dim UL As Integer

        LL = TMS.GetLowerBound(0)
        UL = TMS.GetUpperBound(0)

        ReDim AvailableWidth(UL)


        For i As Integer = LL To UL

            AvailableWidth(i) = Trim(TMS(i))
        Next
    End Sub

    ''' <summary>
    ''' The items are "NN inch" texts, which ConverteStringToCaseWidth maps to CW_0 unless the unit
    ''' is stripped first.
    ''' </summary>
    Sub AddWidthToComboWidth(ByVal cbo As ComboBox, ByVal type As PatternTypes, ByVal subtype As HorizontalTypes, ByVal cnfError As Boolean)
        FindAvailableWidth(type, subtype, cnfError)

        cbo.Items.Clear()

        For i As Integer = 0 To AvailableWidth.Length - 1

            cbo.Items.Add(AvailableWidth(i))
        Next
    End Sub

    ''' <summary>
    ''' ToolStripComboBox twin of the overload above, and both must produce the same items.
    ''' </summary>
    Sub AddWidthToComboWidth(ByVal cbo As ToolStripComboBox, ByVal type As PatternTypes, ByVal subtype As HorizontalTypes, ByVal cnfError As Boolean)
        FindAvailableWidth(type, subtype, cnfError)

        cbo.Items.Clear()

        For i As Integer = 0 To AvailableWidth.Length - 1

            cbo.Items.Add(AvailableWidth(i))
        Next
    End Sub


	''' <summary>
	''' None_FTU and any undefined value both give "N".
	''' </summary>
	Public Function ConverteFTUToString(_ftu As FlipTopLocation) As String
		Select Case _ftu
			Case FlipTopLocation.FTU_1
				Return "H"
			Case FlipTopLocation.FTU_2
				Return "L"
			Case Else
				Return "N"
		End Select
	End Function

    ''' <summary>
    ''' Shell and Horizontal are both named after the pattern, choosing the text from PatternType as
    ''' it stands at call time. Both reference returns share "Ref. Return", so the side cannot be
    ''' recovered from the text.
    ''' </summary>
    Public Function ConverteSubtypeToString(ByVal subTP As HorizontalTypes) As String
        Select Case subTP
            Case HorizontalTypes.Shell
                If PatternType = PatternTypes.Workwall Then
                    Return "Workwall"

                Else
                    Return "File Enclosure"
                End If

            Case HorizontalTypes.Horizontal

                If PatternType = PatternTypes.Workwall Then
                    Return "Workwall"

                Else
                    Return "File Enclosure"
                End If

            Case HorizontalTypes.Portals
                Return "Portal"
            Case HorizontalTypes.ReferenceReturn_L
                Return "Ref. Return"
            Case HorizontalTypes.ReferenceReturn_R
                Return "Ref. Return"
            Case HorizontalTypes.ReferenceTop
                Return "Ref. Top"
            Case Else
                Return "Unknow"
        End Select
    End Function

    ''' <summary>
    ''' VT_None and undefined values return an empty string rather than a code.
    ''' </summary>
    Public Function ConverteVerticalToString(ByVal VT As VerticalTypes) As String
        Select Case VT
            Case VerticalTypes.VT_Center

                Return "VT_C"

            Case VerticalTypes.VT_CenterLeft

                Return "VT_CL"
            Case VerticalTypes.VT_CenterRight

                Return "VT_CR"
            Case VerticalTypes.VT_Left

                Return "VT_L"
            Case VerticalTypes.VT_Right

                Return "VT_R"
            Case Else
                Return ""
        End Select
    End Function

    Public Function ConverteVerticalPowerlocationToString(ByVal PA As PowerVerticalLocations) As String
        Select Case PA
            Case PowerVerticalLocations.AccessDoor

                Return "Base Access Door"
            Case PowerVerticalLocations.BaseReceptacle_In

                Return "Base Receptacle Inside"
            Case PowerVerticalLocations.BaseReceptacle_Both
                Return "Base Receptacle Both Side"

            Case PowerVerticalLocations.DeskReceptacle_In

                Return "Desk Receptacle Inside"
            Case PowerVerticalLocations.DeskReceptacle_Both
                Return "Desk Receptacle Both Side"

            Case PowerVerticalLocations.DeskReceptacle_Out

                Return "DeskReceptacle Outside"
            Case PowerVerticalLocations.BaseReceptacle_Out

                Return "Base Receptacle Outside"
            Case Else
                Return "None"
        End Select
    End Function


    ''' <summary>
    ''' The letters do not follow the names; for example, BaseReceptacle_Both is "K" and
    ''' DeskReceptacle_Out is "Q". NoneAccess shares "N" with any undefined value.
    ''' </summary>
    Public Function ConverteVerticalPowerLocationToLetter(ByVal PA As PowerVerticalLocations) As String
        Select Case PA
            Case PowerVerticalLocations.AccessDoor

                Return "A"
            Case PowerVerticalLocations.BaseReceptacle_In

                Return "R"
            Case PowerVerticalLocations.BaseReceptacle_Both
                Return "K"

            Case PowerVerticalLocations.DeskReceptacle_In

                Return "D"
            Case PowerVerticalLocations.DeskReceptacle_Both
                Return "Z"

            Case PowerVerticalLocations.DeskReceptacle_Out

                Return "Q"
            Case PowerVerticalLocations.BaseReceptacle_Out

                Return "J"
            Case Else
                Return "N"
        End Select
    End Function
    ''' <summary>
    ''' Hardwire maps to "C", and NonePowered and undefined values both give "N".
    ''' </summary>
    Public Function ConvertePowerOptionToLetter(ByVal pw As PowerOptions) As String
        Select Case pw
            Case PowerOptions.NonePowered
                Return "N"
            Case PowerOptions.Circuit_3
                Return "3"
            Case PowerOptions.Circuit_4
                Return "4"
            Case PowerOptions.Hardwire
                Return "C"
            Case Else
                Return "N"
        End Select
    End Function

    ''' <summary>
    ''' Produces exactly the strings that ConverteStringToPowerOption matches, so the two
    ''' round-trip. NonePowered gives "None", which parses back to NonePowered through the Case
    ''' Else.
    ''' </summary>
    Public Function ConvertePowerOptionToString(ByVal pw As PowerOptions) As String
        Select Case pw
            Case PowerOptions.Circuit_3
                Return "3-circuit"
            Case PowerOptions.Circuit_4
                Return "4-circuit"
            Case PowerOptions.Hardwire
                Return "Hardwire"
            Case Else
                Return "None"
        End Select
    End Function

    ''' <summary>
    ''' Any text other than the three power strings, Nothing included, returns NonePowered instead
    ''' of raising an error.
    ''' </summary>
    Public Function ConverteStringToPowerOption(ByVal pw As String) As PowerOptions
        Select Case pw
            Case "3-circuit"
                Return PowerOptions.Circuit_3
            Case "4-circuit"
                Return PowerOptions.Circuit_4
            Case "Hardwire"
                Return PowerOptions.Hardwire
            Case Else
                Return PowerOptions.NonePowered
        End Select
    End Function

    ''' <summary>
    ''' NoneType returns Nothing instead of a string. ConverteStringToPatternType turns that back
    ''' into NoneType, because Nothing matches neither literal.
    ''' </summary>
    Public Function ConvertePaternTypesToString(ByVal PT As PatternTypes) As String
        Select Case PT
            Case PatternTypes.FileEnclosure
                Return "File Enclosure"
            Case PatternTypes.Workwall
                Return "Workwall"
            Case Else
                Return Nothing
        End Select
    End Function

    Public Function ConverteStringToPatternType(ByVal str As String) As PatternTypes

        ' Matching is against the exact text from ConvertePaternTypesToString, so "Workwall " with
        ' a trailing space falls through to NoneType.
        If str = "File Enclosure" Then
            Return PatternTypes.FileEnclosure
        ElseIf str = "Workwall" Then
            Return PatternTypes.Workwall
        End If


        Return PatternTypes.NoneType

    End Function

    ''' <summary>
    ''' Returns the nominal depth text, not the stored number: DP_22 (11) gives "22" and DP_42 (22)
    ''' gives "42". DP_0 and undefined values give "0".
    ''' </summary>
    Public Function ConverteDepthToString(ByVal Cd As Depth) As String
        Select Case Cd
            Case Depth.DP_22
                Return "22"
            Case Depth.DP_42
                Return "42"
            Case Else
                Return "0"
        End Select
    End Function
    ''' <summary>
    ''' Inverse of ConverteDepthToString; "0" and any unrecognised text give DP_0.
    ''' </summary>
    Public Function ConverteStringToDepth(ByVal Cd As String) As Depth
        Select Case Cd
            Case "22"
                Return Depth.DP_22
            Case "42"
                Return Depth.DP_42
            Case Else
                Return Depth.DP_0
        End Select
    End Function
    ''' <summary>
    ''' Returns the width in inches as text through the table, so CW_60 (120) gives "60", and CW_0
    ''' or an undefined value gives "0".
    ''' </summary>
    Public Function ConverteCaseWidthToString(ByVal CW As CaseWidths) As String
        Select Case CW
            Case CaseWidths.CW_48 : Return "48"
            Case CaseWidths.CW_60 : Return "60"
            Case CaseWidths.CW_72 : Return "72"
            Case CaseWidths.CW_84 : Return "84"
            Case CaseWidths.CW_90 : Return "90"
            Case CaseWidths.CW_96 : Return "96"
            Case CaseWidths.CW_108 : Return "108"
            Case CaseWidths.CW_120 : Return "120"
            Case CaseWidths.CW_126 : Return "126"
            Case CaseWidths.CW_144 : Return "144"
            Case CaseWidths.CW_168 : Return "168"
            Case Else
                Return "0"
        End Select
    End Function
    ''' <summary>
    ''' Expects bare inches such as "60", and any other text, including "60 inch", returns CW_0.
    ''' </summary>
    Public Function ConverteStringToCaseWidth(ByVal CW As String) As CaseWidths
        Select Case CW
            Case "48" : Return CaseWidths.CW_48
            Case "60" : Return CaseWidths.CW_60
            Case "72" : Return CaseWidths.CW_72
            Case "84" : Return CaseWidths.CW_84
            Case "90" : Return CaseWidths.CW_90
            Case "96" : Return CaseWidths.CW_96
            Case "108" : Return CaseWidths.CW_108
            Case "120" : Return CaseWidths.CW_120
            Case "126" : Return CaseWidths.CW_126
            Case "144" : Return CaseWidths.CW_144
            Case "168" : Return CaseWidths.CW_168
            Case Else
                Return CaseWidths.CW_0
        End Select
    End Function

    ''' <summary>
    ''' Expects half-inch text such as "30.5", so "30" or "30.5 inch" return CH_0. The result is
    ''' twice the height; for example, "92.5" gives CH_92 = 185.
    ''' </summary>
    Public Function ConverteStringToCaseHeight(ByVal CH As String) As CaseHeights
        Select Case CH
            Case "30.5" : Return CaseHeights.CH_30
            Case "42.5" : Return CaseHeights.CH_42
            Case "54.5" : Return CaseHeights.CH_54
            Case "66.5" : Return CaseHeights.CH_66
            Case "44.5" : Return CaseHeights.CH_44
            Case "60.5" : Return CaseHeights.CH_60
            Case "76.5" : Return CaseHeights.CH_76
            Case "92.5" : Return CaseHeights.CH_92
            Case Else
                Return CaseHeights.CH_0
        End Select
    End Function
    ''' <summary>
    ''' Inverse of ConverteStringToCaseHeight; CH_0 and undefined values give "0".
    ''' </summary>
    Public Function ConverteCaseHeightToString(ByVal Ch As CaseHeights) As String
        Select Case Ch
            Case CaseHeights.CH_30 : Return "30.5"
            Case CaseHeights.CH_42 : Return "42.5"
            Case CaseHeights.CH_54 : Return "54.5"
            Case CaseHeights.CH_66 : Return "66.5"
            Case CaseHeights.CH_44 : Return "44.5"
            Case CaseHeights.CH_60 : Return "60.5"
            Case CaseHeights.CH_76 : Return "76.5"
            Case CaseHeights.CH_92 : Return "92.5"
            Case Else
                Return "0"
        End Select
    End Function
End Class
