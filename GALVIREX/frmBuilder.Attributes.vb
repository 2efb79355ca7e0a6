' Builds the attribute tag, prompt, value and alignment code for a configured part, and turns tile
' levels into base-height increments. Each FindAttribute call fills one attribute, chosen by an
' index from 1 to 11, through its ByRef arguments. Indexes 4 to 7 hand off to FindAtrValue, which
' reads the form's height labels and the shared cPanel array at call time, so its result reflects
' whatever those hold then. NewHeights works on its own: it maps a tile level and tile height code
' to a numeric increment, returned as text, with UPFLOOR as its fallback.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports PBComm.Components
Imports System.IO
Imports PBPrint
Imports PBPrint.Utility

Partial Public Class frmBuilder
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' NewHeights falls back to this increment whenever the tile height code is not listed for the
    ''' level, including codes taller than the level allows; for example, level 1 with "16" gives
    ''' 1.09.
    ''' </summary>
    Const UPFLOOR As Double = 1.09

    ''' <summary>
    ''' Builds one hyphen-joined string from the width argument and the current form state, in this
    ''' order: width, total height label, top cap, cabinet letter, base height label, stacked-on
    ''' count, then one corner code per stacked panel. AtrTag does not enter the result, so the HC1
    ''' to HC4 attributes all get the same text for the same state. Example with count "0", width
    ''' 24, total height "80", top cap "HG", a glass panel and base height "4": "24-80-S-G-4-0".
    ''' </summary>
    Public Function FindAtrValue(ByVal Widthh As Integer, ByVal AtrTag As String) As String
        ' The corner codes stay empty unless the stacked-on count reaches them, and the output
        ' Select appends only the codes that the count calls for.
        Dim CornerTile1 As String = "" 'Corner property of tile if there is one else blank
        '- Changed from pointing to CornerTile to pointing to the Stackedon part in the array so we do not
        '- have to add another one for Glass pattern.
        Dim CornerTile2 As String = ""
        Dim Heightt As String 'Total height of Config + Floor Pad Level + Base Molding (if HF1)
        Dim CabinetType As String 'G for glass Pattern Pieces & M for regular Configurator pieces
        Dim BaseHeight As String
        Dim StackedOnCount As String
        Dim TopCap As String

        ' The height values are taken straight from the label text, so they appear in the result
        ' exactly as displayed, with no numeric formatting.
        Heightt = lblTotalHeight.Text
        BaseHeight = lblBaseHeight.Text
        ' StackOnCount is stored in a String (Option Strict Off allows the implicit conversion),
        ' so both Select blocks compare text such as "1", not numbers.
        StackedOnCount = cPanel(0).StackOnCount
        ' Count 1 reads cPanel index 1, and counts 2 and 3 read indexes 1 and 2, so cPanel must
        ' reach those indexes for the lookups to succeed.
        Select Case StackedOnCount
            Case "1"
                CornerTile1 = mPanelInfo.ConvertPanelHeight_PH_STR(cPanel(1).pHeight)
            Case "2"
                CornerTile1 = mPanelInfo.ConvertPanelHeight_PH_STR(cPanel(1).pHeight)
                CornerTile2 = mPanelInfo.ConvertPanelHeight_PH_STR(cPanel(2).pHeight)
            Case "3"
                CornerTile1 = mPanelInfo.ConvertPanelHeight_PH_STR(cPanel(1).pHeight)
                CornerTile2 = mPanelInfo.ConvertPanelHeight_PH_STR(cPanel(2).pHeight)
        End Select

        ' Only cPanel(0) decides the cabinet letter: either glass type gives G, a sliding door
        ' gives D, and every other type falls through to M.
        If cPanel(0).Type = cHCPanel.PanelTypes.PT_Glass Or cPanel(0).Type = cHCPanel.PanelTypes.PT_Glass_NoRaceway Then
            CabinetType = "G"
        ElseIf cPanel(0).Type = cHCPanel.PanelTypes.PT_SlidingDoor Then
            CabinetType = "D"
        Else
            CabinetType = "M"
        End If

        TopCap = cPanel(0).TopCap
        ' HG and HS both become S, so they share one code in the string; any other top cap passes
        ' through unchanged.
        If TopCap = "HG" Or TopCap = "HS" Then TopCap = "S"
        ' Only counts 0, 1 and 2 produce a value, and the number of trailing corner segments
        ' matches the count; count 2 gives, e.g., "24-80-S-M-4-2-<code1>-<code2>".
        Select Case StackedOnCount
            Case "1"
                FindAtrValue = CStr(Widthh) + "-" + Heightt + "-" + TopCap + "-" + CabinetType + "-" + BaseHeight + "-" + StackedOnCount + "-" + CornerTile1
            Case "2"
                FindAtrValue = CStr(Widthh) + "-" + Heightt + "-" + TopCap + "-" + CabinetType + "-" + BaseHeight + "-" + StackedOnCount + "-" + CornerTile1 + "-" + CornerTile2
            Case "0"
                FindAtrValue = CStr(Widthh) + "-" + Heightt + "-" + TopCap + "-" + CabinetType + "-" + BaseHeight + "-" + StackedOnCount
            ' Any other count text returns an empty string, so the caller receives a blank
            ' attribute value.
            Case Else
                FindAtrValue = ""
        End Select

    End Function
    ''' <summary>
    ''' Fills one attribute's tag, prompt, value and alignment code through the ByRef arguments,
    ''' chosen by iAttribute from 1 to 11. An index outside that range leaves all four arguments
    ''' exactly as the caller passed them. Values are built from iWid, the cboTypes text and
    ''' module-level path names, and indexes 4 to 7 take theirs from FindAtrValue.
    ''' </summary>
    Public Sub FindAttribute(ByVal iAttribute As Short, ByRef sAttrTag As String, ByRef sAttrPrompt As String, ByRef sAttrVal As String, ByRef sAttrAj As String, ByVal iWid As Integer)
        Select Case iAttribute
            Case 1
                sAttrTag = "PARTNUMB"
                sAttrPrompt = "Part Number"
                ' Trim removes padding from the combo text, so width 24 and type "ABC" give
                ' "24ABC.SIF"; the install text at index 3 is the same value without the
                ' extension.
                sAttrVal = iWid.ToString & Trim(Me.cboTypes.Text) & ".SIF"
                sAttrAj = "BC"
            Case 2
                sAttrTag = "QUANT"
                sAttrPrompt = "Quantity"
                sAttrVal = "1"
                sAttrAj = "BC"
            Case 3
                sAttrTag = "ITEXT"
                sAttrPrompt = "Install Text"
                sAttrVal = iWid.ToString & Trim(Me.cboTypes.Text)
                sAttrAj = "MC"
            Case 4
                sAttrTag = "HC1" 'Con1
                sAttrPrompt = "Con1"
                ' The four connection attributes HC1 to HC4 take their value from FindAtrValue and
                ' carry an empty alignment code.
                sAttrVal = FindAtrValue(iWid, sAttrTag)
                sAttrAj = ""
            Case 5
                sAttrTag = "HC2" 'Con2
                sAttrPrompt = "Con2"
                sAttrVal = FindAtrValue(iWid, sAttrTag)
                sAttrAj = ""
            Case 6
                sAttrTag = "HC3" 'Con3
                sAttrPrompt = "Con3"
                sAttrVal = FindAtrValue(iWid, sAttrTag)
                sAttrAj = ""
            Case 7
                sAttrTag = "HC4" 'Con4
                sAttrPrompt = "Con4"
                sAttrVal = FindAtrValue(iWid, sAttrTag)
                sAttrAj = ""
            Case 8
                sAttrTag = "TYPE"
                sAttrPrompt = "TYPE Path"
                ' Joins the SIF folder, the width and the panel type name into a path; width 24
                ' gives "<folder>\24<type name>.sif". Unlike index 1, the extension here is lower
                ' case, and the type comes from strPanelTypeName rather than the combo box.
                sAttrVal = strTheSIFFiles_Dir & "\" & iWid & strPanelTypeName & ".sif"
                sAttrAj = "BC"
            Case 9
                sAttrTag = "PST1"
                sAttrPrompt = "Tag 1"
                ' The three tag attributes PST1 to PST3 are created with empty values and the BC
                ' alignment code.
                sAttrVal = "" 'TAG
                sAttrAj = "BC"
            Case 10
                sAttrTag = "PST2"
                sAttrPrompt = "Tag 2"
                sAttrVal = "" 'TAG
                sAttrAj = "BC"
            Case 11
                sAttrTag = "PST3"
                sAttrPrompt = "Tag 3"
                sAttrVal = "" 'TAG
                sAttrAj = "BC"
        End Select
    End Sub
    ''' <summary>
    ''' Returns, as text, the base-height increment for a tile of the given height code at the given
    ''' level. For every listed pair the result equals 9.09 plus eight times the level minus the
    ''' tile height; for example, level 3 with "16" gives 9.09 + 24 - 16 = 17.09. A tile height
    ''' above eight times the level, or a code that is not listed, gives UPFLOOR. A level outside 1
    ''' to 16 leaves the increment at zero, so "0" is returned.
    ''' </summary>
    Private Function NewHeights(ByVal TileLevel As Short, ByVal TheTileHeight As HCPAD.TileHeights) As String
        ' This is the increment when the tile height equals eight times the level, as with level 4
        ' and "32"; each 8-unit step shorter adds 8 more.
        Dim TileHeight As Double = 9.09
        Dim newBaseInc As Double
        Dim newBaseHeight As String
        Dim strTileHeight As String

        ' Matching uses the two-character text from ConvertTileHeight_TH_STR, so codes need their
        ' leading zero, as in "08"; a code such as "8" would fall through to UPFLOOR.
        strTileHeight = ConvertTileHeight_TH_STR(TheTileHeight)
        ' Levels 1 to 10 each list tile codes from "08" up to eight times the level, so higher
        ' levels accept more tile heights.
        Select Case TileLevel
            Case 1
                Select Case strTileHeight
                    Case "08"
                        newBaseInc = TileHeight
                    Case Else
                        newBaseInc = UPFLOOR
                End Select
            Case 2
                Select Case strTileHeight
                    Case "16"
                        newBaseInc = TileHeight
                    Case "08"
                        ' Level 2 with an 8-unit tile: 9.09 + 16 - 8 = 17.09.
                        newBaseInc = TileHeight + 8
                    Case Else
                        newBaseInc = UPFLOOR
                End Select
            Case 3
                Select Case strTileHeight
                    Case "24"
                        newBaseInc = TileHeight
                    Case "16"
                        newBaseInc = TileHeight + 8
                    Case "08"
                        newBaseInc = TileHeight + 16
                    Case Else
                        newBaseInc = UPFLOOR
                End Select
            Case 4
                Select Case strTileHeight
                    Case "32"
                        newBaseInc = TileHeight
                    Case "24"
                        newBaseInc = TileHeight + 8
                    Case "16"
                        newBaseInc = TileHeight + 16
                    Case "08"
                        newBaseInc = TileHeight + 24
                    Case Else
                        newBaseInc = UPFLOOR
                End Select
            Case 5
                Select Case strTileHeight
                    Case "40"
                        newBaseInc = TileHeight
                    Case "32"
                        newBaseInc = TileHeight + 8
                    Case "24"
                        newBaseInc = TileHeight + 16
                    Case "16"
                        newBaseInc = TileHeight + 24
                    Case "08"
                        newBaseInc = TileHeight + 32
                    Case Else
                        newBaseInc = UPFLOOR
                End Select
            Case 6
                Select Case strTileHeight
                    Case "48"
                        newBaseInc = TileHeight
                    Case "40"
                        newBaseInc = TileHeight + 8
                    Case "32"
                        newBaseInc = TileHeight + 16
                    Case "24"
                        newBaseInc = TileHeight + 24
                    Case "16"
                        newBaseInc = TileHeight + 32
                    Case "08"
                        newBaseInc = TileHeight + 40
                    Case Else
                        newBaseInc = UPFLOOR
                End Select
            Case 7
                Select Case strTileHeight
                    Case "56"
                        newBaseInc = TileHeight
                    Case "48"
                        newBaseInc = TileHeight + 8
                    Case "40"
                        newBaseInc = TileHeight + 16
                    Case "32"
                        newBaseInc = TileHeight + 24
                    Case "24"
                        newBaseInc = TileHeight + 32
                    Case "16"
                        newBaseInc = TileHeight + 40
                    Case "08"
                        newBaseInc = TileHeight + 48
                    Case Else
                        newBaseInc = UPFLOOR
                End Select
            Case 8
                Select Case strTileHeight
                    Case "64"
                        newBaseInc = TileHeight
                    Case "56"
                        newBaseInc = TileHeight + 8
                    Case "48"
                        newBaseInc = TileHeight + 16
                    Case "40"
                        newBaseInc = TileHeight + 24
                    Case "32"
                        newBaseInc = TileHeight + 32
                    Case "24"
                        newBaseInc = TileHeight + 40
                    Case "16"
                        newBaseInc = TileHeight + 48
                    Case "08"
                        newBaseInc = TileHeight + 56
                    Case Else
                        newBaseInc = UPFLOOR
                End Select
            Case 9
                Select Case strTileHeight
                    Case "72"
                        newBaseInc = TileHeight
                    Case "64"
                        newBaseInc = TileHeight + 8
                    Case "56"
                        newBaseInc = TileHeight + 16
                    Case "48"
                        newBaseInc = TileHeight + 24
                    Case "40"
                        newBaseInc = TileHeight + 32
                    Case "32"
                        newBaseInc = TileHeight + 40
                    Case "24"
                        newBaseInc = TileHeight + 48
                    Case "16"
                        newBaseInc = TileHeight + 56
                    Case "08"
                        newBaseInc = TileHeight + 64
                    Case Else
                        newBaseInc = UPFLOOR
                End Select
            Case 10
                Select Case strTileHeight
                    Case "80"
                        newBaseInc = TileHeight
                    Case "72"
                        newBaseInc = TileHeight + 8
                    Case "64"
                        newBaseInc = TileHeight + 16
                    Case "56"
                        newBaseInc = TileHeight + 24
                    Case "48"
                        newBaseInc = TileHeight + 32
                    Case "40"
                        newBaseInc = TileHeight + 40
                    Case "32"
                        newBaseInc = TileHeight + 48
                    Case "24"
                        newBaseInc = TileHeight + 56
                    Case "16"
                        newBaseInc = TileHeight + 64
                    Case "08"
                        newBaseInc = TileHeight + 72
                    Case Else
                        newBaseInc = UPFLOOR
                End Select
            ' From level 11 up, the tallest listed code stays "80", so even the tallest tile adds
            ' eight per level above 10: level 11 with "80" gives 17.09, and level 16 with "80"
            ' gives 57.09.
            Case 11
                Select Case strTileHeight
                    Case "80"
                        newBaseInc = TileHeight + 8
                    Case "72"
                        newBaseInc = TileHeight + 16
                    Case "64"
                        newBaseInc = TileHeight + 24
                    Case "56"
                        newBaseInc = TileHeight + 32
                    Case "48"
                        newBaseInc = TileHeight + 40
                    Case "40"
                        newBaseInc = TileHeight + 48
                    Case "32"
                        newBaseInc = TileHeight + 56
                    Case "24"
                        newBaseInc = TileHeight + 64
                    Case "16"
                        newBaseInc = TileHeight + 72
                    Case "08"
                        newBaseInc = TileHeight + 80
                    Case Else
                        newBaseInc = UPFLOOR
                End Select
            Case 12
                Select Case strTileHeight
                    Case "80"
                        newBaseInc = TileHeight + 16
                    Case "72"
                        newBaseInc = TileHeight + 24
                    Case "64"
                        newBaseInc = TileHeight + 32
                    Case "56"
                        newBaseInc = TileHeight + 40
                    Case "48"
                        newBaseInc = TileHeight + 48
                    Case "40"
                        newBaseInc = TileHeight + 56
                    Case "32"
                        newBaseInc = TileHeight + 64
                    Case "24"
                        newBaseInc = TileHeight + 72
                    Case "16"
                        newBaseInc = TileHeight + 80
                    Case "08"
                        newBaseInc = TileHeight + 88
                    Case Else
                        newBaseInc = UPFLOOR
                End Select
            Case 13
                Select Case strTileHeight
                    Case "80"
                        newBaseInc = TileHeight + 24
                    Case "72"
                        newBaseInc = TileHeight + 32
                    Case "64"
                        newBaseInc = TileHeight + 40
                    Case "56"
                        newBaseInc = TileHeight + 48
                    Case "48"
                        newBaseInc = TileHeight + 56
                    Case "40"
                        newBaseInc = TileHeight + 64
                    Case "32"
                        newBaseInc = TileHeight + 72
                    Case "24"
                        newBaseInc = TileHeight + 80
                    Case "16"
                        newBaseInc = TileHeight + 88
                    Case "08"
                        newBaseInc = TileHeight + 96
                    Case Else
                        newBaseInc = UPFLOOR
                End Select
            ' Level 14 with "56" follows the same rule: 9.09 + 112 - 56 = 65.09.
            Case 14
                Select Case strTileHeight
                    Case "80"
                        newBaseInc = TileHeight + 32
                    Case "72"
                        newBaseInc = TileHeight + 40
                    Case "64"
                        newBaseInc = TileHeight + 48
                    Case "56"
                        newBaseInc = TileHeight + 56
                    Case "48"
                        newBaseInc = TileHeight + 64
                    Case "40"
                        newBaseInc = TileHeight + 72
                    Case "32"
                        newBaseInc = TileHeight + 80
                    Case "24"
                        newBaseInc = TileHeight + 88
                    Case "16"
                        newBaseInc = TileHeight + 96
                    Case "08"
                        newBaseInc = TileHeight + 104
                    Case Else
                        newBaseInc = UPFLOOR
                End Select
            Case 15
                Select Case strTileHeight
                    Case "80"
                        newBaseInc = TileHeight + 40
                    Case "72"
                        newBaseInc = TileHeight + 48
                    Case "64"
                        newBaseInc = TileHeight + 56
                    Case "56"
                        newBaseInc = TileHeight + 64
                    Case "48"
                        newBaseInc = TileHeight + 72
                    Case "40"
                        newBaseInc = TileHeight + 80
                    Case "32"
                        newBaseInc = TileHeight + 88
                    Case "24"
                        newBaseInc = TileHeight + 96
                    Case "16"
                        newBaseInc = TileHeight + 104
                    Case "08"
                        newBaseInc = TileHeight + 112
                    Case Else
                        newBaseInc = UPFLOOR
                End Select
            ' Level 16 is the highest level handled, and its "08" entry gives the largest
            ' increment in the table, 9.09 + 120 = 129.09.
            Case 16
                Select Case strTileHeight
                    Case "80"
                        newBaseInc = TileHeight + 48
                    Case "72"
                        newBaseInc = TileHeight + 56
                    Case "64"
                        newBaseInc = TileHeight + 64
                    Case "56"
                        newBaseInc = TileHeight + 72
                    Case "48"
                        newBaseInc = TileHeight + 80
                    Case "40"
                        newBaseInc = TileHeight + 88
                    Case "32"
                        newBaseInc = TileHeight + 96
                    Case "24"
                        newBaseInc = TileHeight + 104
                    Case "16"
                        newBaseInc = TileHeight + 112
                    Case "08"
                        newBaseInc = TileHeight + 120
                    Case Else
                        newBaseInc = UPFLOOR
                End Select
        End Select
        ' Assigning the Double to a String relies on Option Strict Off and formats with the
        ' current culture, so the decimal separator follows the machine's settings, e.g. "17.09"
        ' or "17,09".
        newBaseHeight = newBaseInc
        Return newBaseHeight
    End Function
End Class
