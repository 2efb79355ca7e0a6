' Translates panel settings held as cHWPanel enumerations or short codes into display text,
' part-number letters and back again, and holds the shared text and colour values those
' translations use. Most functions are one Select Case lookup with a fallback, so unknown input
' gives a default rather than an error. The exception is ConvertPanelType_STR_PT, which shows a
' message box for an undefined value. The description functions read the public string fields
' declared further down, so changing a field changes every caller's output.
' ConvertPanelTypeToStirng and FindPartNumber_NRC also read the shared cPanel collection, so it
' must be filled before they run.
Imports System.Drawing
Imports LORRARIO.cHWPanel


Module mPanelInfo
    ''' <summary>
    ''' Module-wide holder for a height value, kept alongside a string copy in TotalHeightSTR;
    ''' ConvertPanelHeight_PH_STR and ConvertPanelHeight_STR_PH convert between the two forms.
    ''' </summary>
    Public TotalHeight As cHWPanel.PanelHeights
    Public TotalHeightSTR As String
    ''' <summary>
    ''' One-letter top cap codes. They are public and writable, and TopCapText compares against
    ''' their current values rather than against fixed literals.
    ''' </summary>
    Public StandardTopCap As String = "S"
    Public WoodTopCap As String = "W"
    Public GroovedTopCap As String = "G"
    Public NoneTopCap As String = "N"
    Public bool_ShowKitPartNumbers As Boolean
    ''' <summary>
    ''' Maps a one-letter top cap code to its display name, for example "G" to "Painted Grooved".
    ''' The match is exact, so a lowercase "g", an empty string or Nothing falls to Case Else and
    ''' gives "None", the same as the "N" code.
    ''' </summary>
    Public Function TopCapText(ByVal TC As String) As String
        Select Case TC
            Case StandardTopCap
                TopCapText = "Standard"
            Case WoodTopCap
                TopCapText = "Wood"
            Case GroovedTopCap
                TopCapText = "Painted Grooved"
            Case NoneTopCap
                TopCapText = "None"
            Case Else
                TopCapText = "None"
        End Select
    End Function
    ''' <summary>
    ''' Returns the single character used for a power type in a part number, for example
    ''' PW_4Circuit31NYC gives "V". PW_OpenBase deliberately contributes an empty string. A value
    ''' with no Case leaves the function result at its default, Nothing.
    ''' </summary>
    Public Function PowerTypeText(ByVal PT As cHWPanel.PowerTypes) As String
        Select Case PT
            Case PowerTypes.PW_None
                PowerTypeText = "N"
            Case PowerTypes.PW_NonePoweredNYPA
                PowerTypeText = "M"
            Case PowerTypes.PW_OpenBase
                PowerTypeText = ""
            Case PowerTypes.PW_3Circuit
                PowerTypeText = "P"
            Case PowerTypes.PW_3CirCuitNRC
                PowerTypeText = "E"
            Case PowerTypes.PW_3CircuitNYC
                PowerTypeText = "Y"
            Case PowerTypes.PW_3CircuitNYPA
                PowerTypeText = "R"
            Case PowerTypes.PW_4Circuit22
                PowerTypeText = "2"
            Case PowerTypes.PW_4Circuit22NYC
                PowerTypeText = "W"
            Case PowerTypes.PW_4Circuit22NYPA
                PowerTypeText = "T"
            Case PowerTypes.PW_4Circuit22NRC
                PowerTypeText = "H"
            Case PowerTypes.PW_4Circuit31
                PowerTypeText = "4"
            Case PowerTypes.PW_4Circuit31NYC
                PowerTypeText = "V"
            Case PowerTypes.PW_4Circuit31NYPA
                PowerTypeText = "S"
            Case PowerTypes.PW_4Circuit31NRC
                PowerTypeText = "D"
            Case PowerTypes.PW_Hardwire
                PowerTypeText = "C"
        End Select

    End Function


    ''' <summary>
    ''' Despite its name, this takes an Integer and validates it against the PanelTypes enum before
    ''' casting. For example, an undefined value 99 shows "99 is not defined." and returns PT_None,
    ''' so callers get a usable value but the user sees a popup. This is the only function in the
    ''' module with a UI side effect.
    ''' </summary>
    Public Function ConvertPanelType_STR_PT(ByVal PanelType As Integer) As cHWPanel.PanelTypes
        If System.Enum.IsDefined(GetType(cHWPanel.PanelTypes), PanelType) = False Then
            MsgBox(PanelType & " is not defined.")
            Return PanelTypes.PT_None
        Else
            ' Only reached after IsDefined confirms the value exists, so the cast cannot produce
            ' an out-of-range enum value.
            Return CType(PanelType, PanelTypes)
        End If
    End Function
    ''' <summary>
    ''' Gives the display name for a panel type. PT_StackOn is shown as "Crossbar Kit" and PT_Topper
    ''' as an attached screen. Types without a Case, including PT_None, return an empty string.
    ''' </summary>
    Public Function ConvertPanelType_PT_STR(ByVal PT As cHWPanel.PanelTypes) As String
        Select Case PT
            Case cHWPanel.PanelTypes.PT_Monolithic
                ConvertPanelType_PT_STR = "Monolithic Panel"
            Case cHWPanel.PanelTypes.PT_GlassPanel
                ConvertPanelType_PT_STR = "Glass Panel"
            Case cHWPanel.PanelTypes.PT_Canopy
                ConvertPanelType_PT_STR = "Canopy"
            Case cHWPanel.PanelTypes.PT_Door
                ConvertPanelType_PT_STR = "Door"
            Case cHWPanel.PanelTypes.PT_StackOn
                ConvertPanelType_PT_STR = "Crossbar Kit"
            Case cHWPanel.PanelTypes.PT_Super
                ConvertPanelType_PT_STR = "Super Panel"
            Case cHWPanel.PanelTypes.PT_Topper
                ConvertPanelType_PT_STR = "Attaced Screen"
            Case Else
                ConvertPanelType_PT_STR = ""
        End Select
    End Function
    ''' <summary>
    ''' Turns a height enum into its number as text, for example PH_42 gives "42". Any value without
    ''' a Case gives "0", the same as PH_0. The result therefore cannot tell PH_0 apart from an
    ''' unlisted value.
    ''' </summary>
    Public Function ConvertPanelHeight_PH_STR(ByVal PanelHeight As cHWPanel.PanelHeights) As String
        Select Case PanelHeight
            Case cHWPanel.PanelHeights.PH_0
                ConvertPanelHeight_PH_STR = "0"
            Case cHWPanel.PanelHeights.PH_6
                ConvertPanelHeight_PH_STR = "6"
            Case cHWPanel.PanelHeights.PH_10
                ConvertPanelHeight_PH_STR = "10"
            Case cHWPanel.PanelHeights.PH_16
                ConvertPanelHeight_PH_STR = "16"
            Case cHWPanel.PanelHeights.PH_24
                ConvertPanelHeight_PH_STR = "24"
            Case cHWPanel.PanelHeights.PH_32
                ConvertPanelHeight_PH_STR = "32"
            Case cHWPanel.PanelHeights.PH_42
                ConvertPanelHeight_PH_STR = "42"
            Case cHWPanel.PanelHeights.PH_48
                ConvertPanelHeight_PH_STR = "48"
            Case cHWPanel.PanelHeights.PH_53
                ConvertPanelHeight_PH_STR = "53"
            Case cHWPanel.PanelHeights.PH_58
                ConvertPanelHeight_PH_STR = "58"
            Case cHWPanel.PanelHeights.PH_64
                ConvertPanelHeight_PH_STR = "64"
            Case cHWPanel.PanelHeights.PH_74
                ConvertPanelHeight_PH_STR = "74"
            Case cHWPanel.PanelHeights.PH_69
                ConvertPanelHeight_PH_STR = "69"
            Case cHWPanel.PanelHeights.PH_80
                ConvertPanelHeight_PH_STR = "80"
            Case cHWPanel.PanelHeights.PH_96
                ConvertPanelHeight_PH_STR = "96"
            Case cHWPanel.PanelHeights.PH_112
                ConvertPanelHeight_PH_STR = "112"
            Case cHWPanel.PanelHeights.PH_115
                ConvertPanelHeight_PH_STR = "115"
            Case cHWPanel.PanelHeights.PH_128
                ConvertPanelHeight_PH_STR = "128"
            Case Else
                ConvertPanelHeight_PH_STR = "0"
        End Select
    End Function
    ''' <summary>
    ''' Inverse of ConvertPanelHeight_PH_STR. The text must match exactly, so " 42", "42.0" or an
    ''' empty string all fall through to PH_0. Both functions list the same heights, so a listed
    ''' height converts to a string and back unchanged. Any new height must be added to both.
    ''' </summary>
    Public Function ConvertPanelHeight_STR_PH(ByVal PanelHeight As String) As cHWPanel.PanelHeights
        Select Case PanelHeight
            Case "0"
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_0
            Case "6"
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_6
            Case "10"
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_10
            Case "16"
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_16
            Case "24"
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_24
            Case "32"
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_32
            Case "42"
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_42
            Case "48"
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_48
            Case "53"
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_53
            Case "58"
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_58
            Case "64"
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_64
            Case "74"
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_74
            Case "69"
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_69
            Case "80"
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_80
            Case "96"
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_96
            Case "112"
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_112
            Case "115"
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_115
            Case "128"
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_128
            Case Else
                ConvertPanelHeight_STR_PH = cHWPanel.PanelHeights.PH_0
        End Select
    End Function
    ''' <summary>
    ''' Reads the panel at Index in cPanel, so Index must be a valid position in that collection.
    ''' Only PT_Monolithic assigns a result here; every other type returns the function's default,
    ''' Nothing.
    ''' </summary>
    Public Function ConvertPanelTypeToStirng(ByVal Index As Integer) As String
        With cPanel(Index)
            If cPanel(Index).Type = PanelTypes.PT_Monolithic Then
                ConvertPanelTypeToStirng = "Monolithic Panel"

            End If
        End With
    End Function
    ''' <summary>
    ''' Long descriptions of base raceway power options, read by ConverBaseRacewayPower_Str. The NRC
    ''' variants describe a power base raceway supplied without its base raceway cover.
    ''' </summary>
    Public strCircuit3 As String = "3-Circuit"
    Public strCircuit3NYC As String = "3-Circuit NYC"
    Public strCircuit3NYAP As String = "3-Circuit NYAP"
    Public strCircuit3NRC As String = "3-Circuit Power Base Raceway w/o base raceway cover"

    Public strCircuit4_2plus2 As String = "4-Circuit 2 + 2"
    Public strCircuit4_2plus2NYC As String = "4-Circuit 2 + 2 NYC"
    Public strCircuit4_2plus2NYAP As String = "4-Circuit 2 + 2  NYAP"
    Public strCircuit4_2plus2NRC As String = "4-Circuit(2+2) Power Base Raceway w/o base raceway cover"

    Public strCircuit4_3plus1 As String = "4-Circuit 3 + 1"
    Public strCircuit4_3plus1NYC As String = "4-Circuit 3 + 1 NYC"
    Public strCircuit4_3plus1NYAP As String = "4-Circuit 3 + 1  NYAP"
    Public strCircuit4_3plus1NRC As String = "4-Circuit(3+1) Power Base Raceway w/o base raceway cover"

    ''' <summary>
    ''' The two non-powered descriptions, NYPA and plain, are returned for PW_NonePoweredNYPA and
    ''' PW_None respectively.
    ''' </summary>
    Public strNoPower As String = "Non-Powered Base Raceway"
    Public strNoPowerNYPA As String = "Non-Powered Base Raceway NYPA"
    Public strHardwire As String = "Hardwire"
    Public strOPenBase As String = "Open Base"

    ''' <summary>
    ''' Descriptions of cover access options, read by ConvertNoRacewayCover_NRC_Str. strCover is
    ''' also its fallback for unknown options.
    ''' </summary>
    Public strCover As String = "Cover to be ordered separately"
    Public strNoPowerAccess As String = "Without power/communication access"
    Public strPowerIn As String = "Power access - one side (inside)"
    Public strPowerOut As String = "Power access - one side (outside)"
    Public strPowerTwo As String = "Power access - two sides"
    Public strGangIn As String = "Power and single gang communications access - one side (inside)"
    Public strGangOut As String = "Power and single gang communications access - one side (outside)"
    Public strGangTwo As String = "Power and single gang communications - two sides"
    Public strInfoIn As String = "Power and info communications access - one side (inside)"
    Public strInfoOut As String = "power and info communications access - one side (outside)"
    Public strInfoTwo As String = "Power and info communications access - two sides"

    ''' <summary>
    ''' Fill colours for panel kinds, built once when the module is first used.
    ''' ColorTranslator.FromOle reads each integer as an OLE colour value.
    ''' </summary>
    Public panelColorEmpty As Color = ColorTranslator.FromOle(11578544)
    Public panelColorFabric As Color = ColorTranslator.FromOle(13670504)
    Public panelColorGlazed As Color = ColorTranslator.FromOle(12648320)
    Public panelColorGlazedFrosted As Color = ColorTranslator.FromOle(14745472)
    Public panelColorGlazedBronzed As Color = ColorTranslator.FromOle(52432)
    Public panelColorPainted As Color = ColorTranslator.FromOle(8421504)
    Public panelColorPaperMngt As Color = ColorTranslator.FromOle(8396800)
    Public panelColorOpen As Color = ColorTranslator.FromOle(14211288)
    Public panelColorMarkerboard As Color = ColorTranslator.FromOle(16777215)
    Public panelColorWood As Color = ColorTranslator.FromOle(29848)
    Public panelColorSpecial As Color = ColorTranslator.FromOle(65535)
    Public panelColorTranslucent As Color = ColorTranslator.FromOle(16777088)

    ''' <summary>
    ''' Gives the long description for a power type by returning the matching module string field,
    ''' for example PW_4Circuit22NRC gives strCircuit4_2plus2NRC. This covers the same power types
    ''' as PowerTypeText. Unknown values return an empty string.
    ''' </summary>
    Public Function ConverBaseRacewayPower_Str(ByVal PW As cHWPanel.PowerTypes) As String
        Select Case PW
            Case PowerTypes.PW_3Circuit
                ConverBaseRacewayPower_Str = strCircuit3
            Case PowerTypes.PW_3CircuitNYC
                ConverBaseRacewayPower_Str = strCircuit3NYC
            Case PowerTypes.PW_3CircuitNYPA
                ConverBaseRacewayPower_Str = strCircuit3NYAP
            Case PowerTypes.PW_3CirCuitNRC
                ConverBaseRacewayPower_Str = strCircuit3NRC
            Case PowerTypes.PW_4Circuit22
                ConverBaseRacewayPower_Str = strCircuit4_2plus2
            Case PowerTypes.PW_4Circuit22NYC
                ConverBaseRacewayPower_Str = strCircuit4_2plus2NYC
            Case PowerTypes.PW_4Circuit22NYPA
                ConverBaseRacewayPower_Str = strCircuit4_2plus2NYAP
            Case PowerTypes.PW_4Circuit22NRC
                ConverBaseRacewayPower_Str = strCircuit4_2plus2NRC
            Case PowerTypes.PW_4Circuit31
                ConverBaseRacewayPower_Str = strCircuit4_3plus1
            Case PowerTypes.PW_4Circuit31NYC
                ConverBaseRacewayPower_Str = strCircuit4_3plus1NYC
            Case PowerTypes.PW_4Circuit31NYPA
                ConverBaseRacewayPower_Str = strCircuit4_3plus1NYAP
            Case PowerTypes.PW_4Circuit31NRC
                ConverBaseRacewayPower_Str = strCircuit4_3plus1NRC
            Case PowerTypes.PW_None
                ConverBaseRacewayPower_Str = strNoPower
            Case PowerTypes.PW_NonePoweredNYPA
                ConverBaseRacewayPower_Str = strNoPowerNYPA
            Case PowerTypes.PW_Hardwire
                ConverBaseRacewayPower_Str = strHardwire
            Case PowerTypes.PW_OpenBase
                ConverBaseRacewayPower_Str = strOPenBase
            Case Else
                ConverBaseRacewayPower_Str = ""
        End Select
    End Function
    ''' <summary>
    ''' Gives the description for a no-raceway-cover option. NRC_OrdSep and any unlisted value both
    ''' return strCover, so an unknown option reads as "ordered separately".
    ''' </summary>
    Public Function ConvertNoRacewayCover_NRC_Str(ByVal NRC As cHWPanel.NoRaceWayCover) As String
        Select Case NRC
            Case NoRaceWayCover.NRC_OrdSep
                ConvertNoRacewayCover_NRC_Str = strCover
            Case NoRaceWayCover.NRC_NonePower
                ConvertNoRacewayCover_NRC_Str = strNoPowerAccess
            Case NoRaceWayCover.NRC_PowerIn
                ConvertNoRacewayCover_NRC_Str = strPowerIn
            Case NoRaceWayCover.NRC_PowerOut
                ConvertNoRacewayCover_NRC_Str = strPowerOut
            Case NoRaceWayCover.NRC_PowerTwo
                ConvertNoRacewayCover_NRC_Str = strPowerTwo
            Case NoRaceWayCover.NRC_PowerSingleGangIn
                ConvertNoRacewayCover_NRC_Str = strGangIn
            Case NoRaceWayCover.NRC_PowerSingleGangOut
                ConvertNoRacewayCover_NRC_Str = strGangOut
            Case NoRaceWayCover.NRC_PowerSingleGangTwo
                ConvertNoRacewayCover_NRC_Str = strGangTwo
            Case NoRaceWayCover.NRC_PowerInfoIn
                ConvertNoRacewayCover_NRC_Str = strInfoIn
            Case NoRaceWayCover.NRC_PowerInfoOut
                ConvertNoRacewayCover_NRC_Str = strInfoOut
            Case NoRaceWayCover.NRC_PowerInfoTwo
                ConvertNoRacewayCover_NRC_Str = strInfoTwo
            Case Else
                ConvertNoRacewayCover_NRC_Str = strCover
        End Select

    End Function
    ''' <summary>
    ''' Builds a part number for a no-cover raceway from a width and an access option. It only does
    ''' so when the first panel, cPanel(0), uses one of the three NRC power types. Any other power
    ''' type, or an unlisted option, returns an empty string.
    ''' </summary>
    Public Function FindPartNumber_NRC(ByVal sWidth As String, ByVal NRC_Options As cHWPanel.NoRaceWayCover) As String
        ' Only cPanel(0) is consulted, so the power type of the first panel decides the result for
        ' every caller regardless of which panel the width belongs to.
        If (cPanel(0).Base_PowerType = PowerTypes.PW_3CirCuitNRC) Or _
            (cPanel(0).Base_PowerType = PowerTypes.PW_4Circuit22NRC) Or _
            (cPanel(0).Base_PowerType = PowerTypes.PW_4Circuit31NRC) Then
            'No Access base Raceway
            Select Case NRC_Options
                ' The suffix is four letters, N, P, C or F, laid out as two pairs, one per side.
                ' In-side and out-side options map to the same code, since only the second pair is
                ' filled. For example, sWidth "30" with NRC_PowerSingleGangTwo traces to
                ' "NRC-30-PCPC".
                Case NoRaceWayCover.NRC_NonePower
                    ' sWidth is inserted as given, with no checking, so an empty width yields
                    ' "NRC--NNNN".
                    Return "NRC-" & sWidth & "-NNNN"
                Case NoRaceWayCover.NRC_PowerIn
                    Return "NRC-" & sWidth & "-NNPN"
                Case NoRaceWayCover.NRC_PowerOut
                    Return "NRC-" & sWidth & "-NNPN"
                Case NoRaceWayCover.NRC_PowerTwo
                    Return "NRC-" & sWidth & "-PNPN"
                Case NoRaceWayCover.NRC_PowerSingleGangIn
                    Return "NRC-" & sWidth & "-NNPC"
                Case NoRaceWayCover.NRC_PowerSingleGangOut
                    Return "NRC-" & sWidth & "-NNPC"
                Case NoRaceWayCover.NRC_PowerSingleGangTwo
                    Return "NRC-" & sWidth & "-PCPC"
                Case NoRaceWayCover.NRC_PowerInfoIn
                    Return "NRC-" & sWidth & "-NNPF"
                Case NoRaceWayCover.NRC_PowerInfoOut
                    Return "NRC-" & sWidth & "-NNPF"
                Case NoRaceWayCover.NRC_PowerInfoTwo
                    Return "NRC-" & sWidth & "-PFPF"
                Case Else

                    Return ""
            End Select

        End If
        ' Reached when the first panel's power type is not an NRC type.
        Return ""
    End Function
End Module
