''' <summary>
''' Holds the single-letter option codes used to build panel part numbers, and converts between
''' panel enums, their text forms and display captions. FindPartNumber_Panel and
''' PanelTopCapPartnumber read the current choices from cPanel(0) as well as their arguments, so
''' that panel must be filled in before either is called. The two height converters are paired: a
''' height turned into text by ConvertPanelHeight_PH_STR comes back unchanged through
''' ConvertPanelHeight_STR_PH. No function here reads or writes TotalHeight or TotalHeightSTR.
''' </summary>
Module mPanelInfo

#Region "Public Contstants"

    ''' <summary>
    ''' Raceway power codes: each circuit layout has a plain, _NYC, _Arch and _NYCA letter. Several
    ''' letters are reused by other groups below, such as "N" here and in NonBeltlinePower, so a
    ''' code only has meaning together with the field it is stored in.
    ''' </summary>
    Public Const NonPoweredBaseRaceway As String = "N"

    Public Const Circuit3 As String = "3"
    Public Const Circuit3_NYC As String = "Y"
    Public Const Circuit3_Arch As String = "8"
    Public Const Circuit3_NYCA As String = "Q"
    
    Public Const Hardwired As String = "C"

    Public Const Circuit4_2plus2 As String = "2"
    Public Const Circuit4_2plus2_NYC As String = "W"
    Public Const Circuit4_2plus2_Arch As String = "9"
    Public Const Circuit4_2plus2_NYCA As String = "K"

    Public Const Circuit4_3plus1 As String = "4"
    Public Const Circuit4_3plus1_NYC As String = "V"
    Public Const Circuit4_3plus1_Arch As String = "7"
    Public Const Circuit4_3plus1_NYCA As String = "J"

    ''' <summary>
    ''' Beltline power codes repeat the raceway letters for the same circuit but have no _Arch or
    ''' _NYCA forms; FindPartNumber_Panel writes "N" in place of the hardwired "C".
    ''' </summary>
    Public Const NonBeltlinePower As String = "N"
    Public Const Circuit3_BeltilnePower As String = "3"
    Public Const Circuit3_NYC_BeltilnePower As String = "Y"
    Public Const Circuit4_2plus2_BeltilnePower As String = "2"
    Public Const Circuit4_2plus2_NYC_BeltilnePower As String = "W"
    Public Const Circuit4_3plus1_BeltilnePower As String = "4"
    Public Const Circuit4_3plus1_NYC_BeltilnePower As String = "V"
    Public Const Hardwired_Beltlinepower As String = "C"

    Public TotalHeight As cHCPanel.PanelHeights
    Public TotalHeightSTR As String

    ''' <summary>
    ''' FindPartNumber_Panel writes the single-gang "G" as "H", so both knockout covers give the
    ''' same part number.
    ''' </summary>
    Public Const RacewayCoverKnockout As String = "H"
    Public Const RacewayCoverNoKnockout As String = "B"
    Public Const RacewayCoverKnockoutSingleGang As String = "G"
    Public Const NoRacewayCover As String = "N"
    Public Const OpenBase As String = "O"

    ''' <summary>
    ''' Only the two steel codes have two letters; PanelTopCapPartnumber turns a bare "S" into one
    ''' of them according to the first panel's type.
    ''' </summary>
    Public Const Standard_Steel_TopCap As String = "HS"
    Public Const Glass_Steel_TopCap As String = "HG"
    Public Const Wood_TopCap As String = "W"
    Public Const Aluminum_TopCap As String = "A"
    Public Const No_TopCap As String = "N"

    Public Const Standard_Acoustical As String = "R"
    Public Const High_Acoustical As String = "A"
    Public Const No_Acoustical As String = "N"


    Public Const BelowWorksurfaceCutout As String = "O"
    Public Const NoBelowWorksurfaceCutout As String = "N"


#End Region

    ''' <summary>
    ''' Gives the two-digit text used in part numbers, zero-padded below ten (PH_8 gives "08"); PH_0
    ''' alone is a single "0". Any other value returns Nothing, which joins into a part number as an
    ''' empty string.
    ''' </summary>
    Function ConvertPanelHeight_PH_STR(ByVal PanelHeight As cHCPanel.PanelHeights) As String
        Select Case PanelHeight
            Case cHCPanel.PanelHeights.PH_0
                Return "0"
            Case cHCPanel.PanelHeights.PH_2
                Return "02"
            Case cHCPanel.PanelHeights.PH_8
                Return "08"
            Case cHCPanel.PanelHeights.PH_16
                Return "16"
            Case cHCPanel.PanelHeights.PH_24
                Return "24"
            Case cHCPanel.PanelHeights.PH_34
                Return "34"
            Case cHCPanel.PanelHeights.PH_42
                Return "42"
            Case cHCPanel.PanelHeights.PH_50
                Return "50"
            Case cHCPanel.PanelHeights.PH_58
                Return "58"
            Case cHCPanel.PanelHeights.PH_66
                Return "66"
            Case cHCPanel.PanelHeights.PH_74
                Return "74"
            Case cHCPanel.PanelHeights.PH_82
                Return "82"
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Matching is exact text, so "8" or " 08" are not recognised; they and any other unknown text
    ''' return PH_0, the same result as "0".
    ''' </summary>
    Function ConvertPanelHeight_STR_PH(ByVal PanelHeight As String) As cHCPanel.PanelHeights
        Select Case PanelHeight
            Case "0"
                Return cHCPanel.PanelHeights.PH_0
            Case "02"
                Return cHCPanel.PanelHeights.PH_2
            Case "08"
                Return cHCPanel.PanelHeights.PH_8
            Case "16"
                Return cHCPanel.PanelHeights.PH_16
            Case "24"
                Return cHCPanel.PanelHeights.PH_24
            Case "34"
                Return cHCPanel.PanelHeights.PH_34
            Case "42"
                Return cHCPanel.PanelHeights.PH_42
            Case "50"
                Return cHCPanel.PanelHeights.PH_50
            Case "58"
                Return cHCPanel.PanelHeights.PH_58
            Case "66"
                Return cHCPanel.PanelHeights.PH_66
            Case "74"
                Return cHCPanel.PanelHeights.PH_74
            Case "82"
                Return cHCPanel.PanelHeights.PH_82
            Case Else
                Return cHCPanel.PanelHeights.PH_0
        End Select
    End Function

    ''' <summary>
    ''' Takes the enum's integer value despite the name. Enum.IsDefined rejects any number that is
    ''' not a PanelTypes member; the user then sees a message box and gets PT_None instead of an
    ''' out-of-range cast.
    ''' </summary>
    Function ConvertPanelType_STR_PT(ByVal PanelType As Integer) As cHCPanel.PanelTypes

        If System.Enum.IsDefined(GetType(cHCPanel.PanelTypes), PanelType) = False Then
            MsgBox(PanelType & " is not defined.")
            Return cHCPanel.PanelTypes.PT_None
        Else
            Return CType(PanelType, cHCPanel.PanelTypes)
        End If
    End Function

    ''' <summary>
    ''' "N" gives the word "None"; every other code is appended after the fixed prefix, e.g. "W"
    ''' gives "VZCC-00xx-W".
    ''' </summary>
    Function PanelTopCapPartnumber(ByVal topCap As String) As String

        'check for type of cap  HS/HG/W/A etc.....
        If topCap <> "N" Then
            ' UCase("s") is "S", so only an upper-case S is resolved. Full and open frames get HS,
            ' both glass types get HG, and any other type of cPanel(0) leaves the S unchanged.
            If topCap = UCase("s") Then
                If (cPanel(0).Type = cHCPanel.PanelTypes.PT_Full) Or (cPanel(0).Type = cHCPanel.PanelTypes.PT_Open) Then
                    topCap = "HS"
                ElseIf (cPanel(0).Type = cHCPanel.PanelTypes.PT_Glass) Or (cPanel(0).Type = cHCPanel.PanelTypes.PT_Glass_NoRaceway) Then
                    topCap = "HG"
                End If
            End If
            Return "VZCC-00xx-" & topCap
        Else
            Return "None"
        End If

    End Function

    ''' <summary>
    ''' Builds prefix, height, width, hyphen and an option suffix, with height and width joined
    ''' without a separator. Apart from the three arguments, every option comes from cPanel(0). A
    ''' type with no prefix below returns Nothing.
    ''' </summary>
    Public Function FindPartNumber_Panel(ByVal TheFrameType As cHCPanel.PanelTypes, ByVal TheHeight As String, ByVal TheWidth As String) As String

        '**** Variables ****
        Dim x As String
        Dim partnumber As String
        Dim BaseX As String
        Dim RacewayCovers As String
        Dim InsideCover As String
        Dim OutsideCover As String

        '**** Inititalize SIF Part Number Variable ****
        x = ""

        With cPanel(0)

            '***** Determine BaseX *****

            If .pBeltlinePower = "C" Then
                BaseX = "N"
            Else
                BaseX = .pBeltlinePower
            End If

            '***** Determine Raceway Covers *****

            If .pRacewayCover_Inside = "G" Then
                InsideCover = "H"
            Else
                InsideCover = .pRacewayCover_Inside
            End If

            If .pRacewayCover_Outside = "G" Then
                OutsideCover = "H"
            Else
                OutsideCover = .pRacewayCover_Outside
            End If

            ' Inside letter first, then outside: inside "G" and outside "B" give "HB".
            RacewayCovers = InsideCover & OutsideCover

            '***** Creates PartNumber *****

            If TheFrameType = cHCPanel.PanelTypes.PT_Full Or TheFrameType = cHCPanel.PanelTypes.PT_Open Then

                ' Worked example: raceway power "3", covers "HB", beltline "C" (base "N") and
                ' acoustical "R" give "N3HBNR"; with height "42" and width "30" the result is
                ' "VZFF-4230-N3HBNR".
                x = "N" & .pRacewayPower & RacewayCovers & BaseX & .pAcousticalLevel

            ElseIf TheFrameType = cHCPanel.PanelTypes.PT_Glass Or TheFrameType = cHCPanel.PanelTypes.PT_Glass_NoRaceway Then
                ' Glass frames keep the power and cover letters but put a fixed "1" where the base
                ' and acoustical letters would go.
                x = "N" & .pRacewayPower & RacewayCovers & "1"

            ElseIf TheFrameType = cHCPanel.PanelTypes.PT_SlidingDoor Then
                ' Sliding doors use insert, hand (R or L), locking and a closing "Z", with no
                ' raceway letters.
                x = .pSlidingDoorInsert.ToString()
                If .pSlidingDoorHandRight = True Then
                    x &= "R"
                Else
                    x &= "L"
                End If
                x &= .pSlidingDoorLocking.ToString() & "Z"

            ElseIf TheFrameType = cHCPanel.PanelTypes.PT_GlassStack Then
                x = "1"

            ElseIf TheFrameType = cHCPanel.PanelTypes.PT_Stack Then
                ' A stack frame's suffix is only its acoustical letter.
                x = cPanel(0).pAcousticalLevel
            End If

        End With

        '**** Determine the SIF Part Number ****
        Select Case TheFrameType
            ' Open frames share the full frame's prefix and both glass types share one prefix, so
            ' those pairs differ only in the suffix.
            Case cHCPanel.PanelTypes.PT_Full, cHCPanel.PanelTypes.PT_Open
                partnumber = "VZFF-" & TheHeight & TheWidth & "-" & x
            Case cHCPanel.PanelTypes.PT_Glass
                partnumber = "VZGF-" & TheHeight & TheWidth & "-" & x
            Case cHCPanel.PanelTypes.PT_Glass_NoRaceway
                partnumber = "VZGF-" & TheHeight & TheWidth & "-" & x
            Case cHCPanel.PanelTypes.PT_SlidingDoor
                partnumber = "VUZF-" & TheHeight & TheWidth & "-" & x
            Case cHCPanel.PanelTypes.PT_Stack
                partnumber = "VZFS-" & TheHeight & TheWidth & "-" & x
            Case cHCPanel.PanelTypes.PT_GlassStack
                partnumber = "VZGS-" & TheHeight & TheWidth & "-" & x
            Case Else
                partnumber = Nothing
        End Select

        Return partnumber

    End Function

    ''' <summary>
    ''' Unknown codes, including a bare "S" not yet resolved by PanelTopCapPartnumber, give an empty
    ''' string.
    ''' </summary>
    Public Function TopcapCaption(ByVal tp As String) As String
        Select Case tp
            Case Standard_Steel_TopCap
                Return "Standard Steel Top Cap"
            Case Glass_Steel_TopCap
                Return "Glass Steel Top Cap"
            Case Wood_TopCap
                Return "Wood Top Cap"
            Case Aluminum_TopCap
                Return "Aluminum Top Cap"
            Case No_TopCap
                Return "No Top Cap"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Case-insensitive; "2" and "1" are accepted as inside and outside. Anything else falls back
    ''' to None_TL.
    ''' </summary>
    Public Function ConvertLocation_STR_PL(ByVal PanelLocation As String) As DragButton.PBDragButton.PanelLocations

        Select Case UCase(PanelLocation)

            Case "INSIDE", "2"
                Return DragButton.PBDragButton.PanelLocations.Inside
            Case "OUTSIDE", "1"
                Return DragButton.PBDragButton.PanelLocations.Outside
            Case Else
                Return DragButton.PBDragButton.PanelLocations.None_TL

        End Select

    End Function

    ''' <summary>
    ''' Full and open frames share one caption; any other type, such as PT_None, returns Nothing.
    ''' </summary>
    Public Function ConvertPanelTypeToStirng(ByVal Index As Integer) As String

        Dim thisPanel As cHCPanel = cPanel(Index)

        Select Case cPanel(Index).Type

            Case cHCPanel.PanelTypes.PT_Full, cHCPanel.PanelTypes.PT_Open
                Return "Full Panel Frame"
            Case cHCPanel.PanelTypes.PT_Glass
                Return "Glass Panel"
            Case cHCPanel.PanelTypes.PT_Glass_NoRaceway
                Return "Glass Panel without Raceway"
            Case cHCPanel.PanelTypes.PT_GlassStack
                Return "Glass Stack"
            Case cHCPanel.PanelTypes.PT_SlidingDoor
                Return "Sliding Door"
            Case cHCPanel.PanelTypes.PT_Stack
                Return "Stack Frame"
            Case Else
                thisPanel = Nothing
                Return Nothing

        End Select

    End Function

End Module
