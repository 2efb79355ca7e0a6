' Builds part-number pieces and SIF option lines for a panel configuration. It puts a width into
' an "xx" placeholder and maps a color or a tile's type to a label. It also builds a power kit
' part number from the first panel's base power type and off-modular pad detection, and writes
' power option lines to file number 1. Both power kit routines ask
' mPanelBuilder.DetectOffModalarPads for off-modular status. SifOption_PowerKit needs file 1
' already open for output.
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    Private Function PartNumber_Full(ByVal PartNumberToChange As String, ByVal TheWidth As String) As String

        Dim intPosition As Integer
        Dim strResult As String = ""

        ' InStr is 1-based and returns 0 when "xx" is absent, so the input then comes back
        ' unchanged. Only the first "xx" is replaced: "ABxxC" with "36" gives "AB36C".
        intPosition = InStr(PartNumberToChange, "xx")

        If intPosition > 0 Then
            strResult = PartNumberToChange
            ' The Mid$ statement replaces no more characters than TheWidth holds, so a
            ' one-character width such as "4" turns "ABxxC" into "AB4xC".
            Mid$(strResult, intPosition, 2) = TheWidth
        Else
            strResult = PartNumberToChange
        End If

        Return strResult

    End Function

    Public Function FindColorLabel(ByVal TheColor As System.Drawing.Color, Optional ByVal Index As Integer = -1) As String ' Returns the colors part number ending according to the largest color selected in the panel

        Dim NewTheColor As Color

        ' When an Index is given, the tile's ButtonColor is used and TheColor is ignored.
        If Index > -1 Then
            NewTheColor = cTile(Index).ButtonColor
        Else
            NewTheColor = TheColor

        End If

        ' Only entries 1 to 10 of ColorColor are checked, and the first match wins.
        For x As Integer = 1 To 10
            If NewTheColor = ColorColor(x) Then
                Return ColorText(x)
            End If
        Next

        ' With no color match, the tile type sets the label, but only when an Index was given.
        ' Otherwise the function falls through and returns Nothing rather than an empty string.
        If Index > -1 Then

            Select Case cTile(Index).Type

                Case HWPAD.TileTypes.Markerboard

                    Return "Marker"

                Case HWPAD.TileTypes.Open_PT, HWPAD.TileTypes.Open_PT_Back

                    Return "Open"

                Case HWPAD.TileTypes.Painted

                    Return "Painted"

                Case HWPAD.TileTypes.Off_Mdl_Painted

                    Return "Off_MDP"

                Case HWPAD.TileTypes.Glazed_SnglClear, HWPAD.TileTypes.Glazed_DblClear, HWPAD.TileTypes.Glazed_Back_SnglClr, HWPAD.TileTypes.Glazed_Back_DblClr

                    Return "Glazed"

                Case HWPAD.TileTypes.Wood, HWPAD.TileTypes.Wood_Sets

                    Return "Wood"

                Case HWPAD.TileTypes.Off_Mdl_Wood

                    Return "Off_MDW"

                Case HWPAD.TileTypes.Translucent

                    Return "Translucent"

                Case HWPAD.TileTypes.Off_Mdl_Translucent

                    Return "Off_MDT"

                Case HWPAD.TileTypes.Perforated

                    Return "Perforated"

                Case HWPAD.TileTypes.Off_Mdl_Perforated

                    Return "Off_MDH"

                Case HWPAD.TileTypes.Slat

                    Return "Slat"

                Case HWPAD.TileTypes.Technolegy_Slat

                    Return "Tec_Slat"

                Case HWPAD.TileTypes.Scrim

                    Return "Scrim"

                Case HWPAD.TileTypes.Special

                    Return "Special"

                Case Else

                    ' Unlisted tile types yield an empty string, which callers can tell apart from
                    ' the Nothing returned when no Index was passed.
                    Return ""
            End Select


        End If

        Return Nothing

    End Function

    Private Function PartNumber_PowerKit(ByVal sWidth As String, ByVal slat As Boolean) As String

        'Prefix 
        ' P  Power outlet
        ' PC Power kit for a hardwired Junction Box
        ' P2 / P4 Power outlet 4 Circuit
        ' S is inserted after the P when the kit goes to off-modular pads

        Dim Type As String = "P"
        ' Off-modular status is read once here and applied after the power type has set the
        ' prefix.
        Dim offModular As Boolean = mPanelBuilder.DetectOffModalarPads()
        Dim Category As String = "NEKA"

        ' Only panel 0's base power type is read. Any power type not listed keeps the "P" prefix
        ' and the "NEKA" category.
        Select Case cPanel(0).Base_PowerType

            Case cHWPanel.PowerTypes.PW_3Circuit, cHWPanel.PowerTypes.PW_3CircuitNYPA, cHWPanel.PowerTypes.PW_3CirCuitNRC, cHWPanel.PowerTypes.PW_3CircuitNYC
                Type = "P"

            Case cHWPanel.PowerTypes.PW_OpenBase, cHWPanel.PowerTypes.PW_NonePoweredNYPA, cHWPanel.PowerTypes.PW_None
                Type = "P"

            Case cHWPanel.PowerTypes.PW_Hardwire 'Hardwire Junction Box
                Category = "NEKD"
                Type = "PC" 'PC signifies Hardwire power box for Power Kit
                sWidth = "00" 'Hardwire used for more than 96", width 00 eliminates a possible wrong width
            Case cHWPanel.PowerTypes.PW_4Circuit22, cHWPanel.PowerTypes.PW_4Circuit22NYPA, cHWPanel.PowerTypes.PW_4Circuit22NRC, cHWPanel.PowerTypes.PW_4Circuit22NYC
                Type = "P2"
            Case cHWPanel.PowerTypes.PW_4Circuit31, cHWPanel.PowerTypes.PW_4Circuit31NYPA, cHWPanel.PowerTypes.PW_4Circuit31NRC, cHWPanel.PowerTypes.PW_4Circuit31NYC
                Type = "P4"
        End Select


        If offModular Then
            ' Insert(1, "S") puts the S after the first letter, so "PC" becomes "PSC" and "P2"
            ' becomes "PS2". The "NEKS" category also replaces "NEKD" for hardwire kits.
            Type = Type.Insert(1, "S")
            Category = "NEKS"
        End If

        ' A width of "36" with PW_4Circuit22 and no off-modular pads gives "NEKA36P2". A hardwire
        ' kit on off-modular pads gives "NEKS00PSC".
        Return Category & sWidth & Type

    End Function

    Private Sub SifOption_PowerKit(ByVal sWidth As String, ByVal slat As Boolean)

        ' The off-modular lines are written only for slat kits. Non-slat kits always get "ON=P"
        ' and "OD=Power", whatever the pads.
        If slat Then
            If mPanelBuilder.DetectOffModalarPads Then

                ' PrintLine writes to file number 1, so that file must already be open for output
                ' before this routine runs.
                PrintLine(1, "ON=PS")
                PrintLine(1, "OD=PWRD, 3-Circuit")

            Else

                PrintLine(1, "ON=P")
                PrintLine(1, "OD=Power")
            End If

        Else

            PrintLine(1, "ON=P")
            PrintLine(1, "OD=Power")

        End If

    End Sub

End Class
