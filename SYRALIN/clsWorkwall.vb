' Converts the shelf, door, backer, accent-light and workwall enums to display text or one-letter
' codes and back, and fills a ComboBox with shelf heights parsed from a comma-separated list. Each
' enum-to-text function has a Case Else, so it always returns a string. The text-to-enum functions
' have no Case Else. Text that matches no case leaves the result unassigned, and VB then returns
' the enum's zero value.
Imports PBComm
Public Class clsWorkwall

    Public Enum WorkwallBackers
        None = 0
        Glass = 1
        Laminate = 2
        Veneer = 3
    End Enum
    ''' <summary>
    ''' No member has the value zero, so an unset variable of this type falls to the Case Else in
    ''' ConverteBackerWidthToString and yields "".
    ''' </summary>
    Public Enum WorkwallBackerWidths
        WBK_24 = 1
        WBK_05 = 2
    End Enum
    Public Enum AccentLights
        None_Light = 0
        Accent_Light = 1
        Empty_Channel = 2
    End Enum
    ''' <summary>
    ''' Stays Nothing until FindAvailableShelves runs. After that it holds one trimmed entry per
    ''' comma-separated item.
    ''' </summary>
    Public AvailableShelves() As String
    Public Sub FindAvailableShelves(ByVal csHeight As clsPatterns.CaseHeights, ByVal shelves As String)
        Dim i As Integer
        Dim C() As String
        ' For example, "8, 16 ,24" splits into "8", " 16 ", "24", which the loop trims to "8",
        ' "16", "24". An empty input gives one empty entry.
        C = Split(shelves, ",")
        Dim LW As Integer = C.GetLowerBound(0)
        Dim HI As Integer = C.GetUpperBound(0)
        ' ReDim with the upper bound gives HI+1 slots, indexes 0 to HI, which matches the
        ' zero-based array that Split returns.
        ReDim AvailableShelves(HI)
        For i = LW To HI
            AvailableShelves(i) = Trim(C(i))
        Next i
    End Sub
    Public Sub AddShelfHeightToComboBox(ByVal cbo As ComboBox, ByVal shelves As String)
        Dim t As Integer
        ' With no shelves, the combo box is left exactly as it was, not cleared.
        If ShelfCount > 0 Then
            FindAvailableShelves(NewHeight, shelves)
            ' Clearing first keeps repeated calls from stacking duplicate heights in the list.
            cbo.Items.Clear()
            For t = 0 To AvailableShelves.Length - 1
                cbo.Items.Add(AvailableShelves(t))
            Next t
        End If ' ShelfCount > 0 Then
    End Sub
    ''' <summary>
    ''' Any value other than Glass or Laminate, including an unlisted one, is reported as "Veneer".
    ''' </summary>
    Public Function ConverteShelfOptionTostring(ByVal so As ctlShelves.ShelfSurfaceOptions) As String
        Select Case so
            Case ctlShelves.ShelfSurfaceOptions.Glass
                ConverteShelfOptionTostring = "Glass"
            Case ctlShelves.ShelfSurfaceOptions.Laminate
                ConverteShelfOptionTostring = "Laminate"
            Case ctlShelves.ShelfSurfaceOptions.Veneer
                ConverteShelfOptionTostring = "Veneer"
            Case Else
                ConverteShelfOptionTostring = "Veneer"
        End Select
    End Function
    Public Function ConverteShelfOptionToLetter(ByVal so As ctlShelves.ShelfSurfaceOptions) As String
        Select Case so
            Case ctlShelves.ShelfSurfaceOptions.Glass
                ConverteShelfOptionToLetter = "G"
            Case ctlShelves.ShelfSurfaceOptions.Laminate
                ConverteShelfOptionToLetter = "L"
            Case ctlShelves.ShelfSurfaceOptions.Veneer
                ' Veneer is coded "W", the same letter the backer and door letter functions use
                ' for Veneer.
                ConverteShelfOptionToLetter = "W"
            Case Else
                ConverteShelfOptionToLetter = ""
        End Select
    End Function
    ''' <summary>
    ''' The text must match "Glass", "Laminate" or "Veneer" exactly as ConverteShelfOptionTostring
    ''' writes it. Other text gives the enum's zero value.
    ''' </summary>
    Public Function ConverteStringToShelfOption(ByVal st As String) As ctlShelves.ShelfSurfaceOptions
        Select Case st
            Case "Glass" : ConverteStringToShelfOption = ctlShelves.ShelfSurfaceOptions.Glass
            Case "Laminate" : ConverteStringToShelfOption = ctlShelves.ShelfSurfaceOptions.Laminate
            Case "Veneer" : ConverteStringToShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        End Select
    End Function
    ''' <summary>
    ''' Accepts the four strings ConverteShelfBackerToString produces. Other text gives the enum's
    ''' zero value.
    ''' </summary>
    Public Function ConverteStringToShelfBacker(ByVal str As String) As ctlShelves.ShelfBackers
        Select Case str
            Case "None" : ConverteStringToShelfBacker = ctlShelves.ShelfBackers.None
            Case "Laminate" : ConverteStringToShelfBacker = ctlShelves.ShelfBackers.Laminate
            Case "Veneer" : ConverteStringToShelfBacker = ctlShelves.ShelfBackers.Veneer
            Case "Glass" : ConverteStringToShelfBacker = ctlShelves.ShelfBackers.glass
        End Select
    End Function
    Public Function ConverteShelfBackerToString(ByVal bk As ctlShelves.ShelfBackers) As String
        Select Case bk
            Case ctlShelves.ShelfBackers.Laminate
                ConverteShelfBackerToString = "Laminate"
            Case ctlShelves.ShelfBackers.None
                ConverteShelfBackerToString = "None"
            Case ctlShelves.ShelfBackers.Veneer
                ConverteShelfBackerToString = "Veneer"
            Case ctlShelves.ShelfBackers.glass
                ConverteShelfBackerToString = "Glass"
            Case Else
                ConverteShelfBackerToString = "None"
        End Select

    End Function
    ''' <summary>
    ''' Only Laminate and Veneer get a letter. Glass, None and any other value give an empty string.
    ''' </summary>
    Public Function ConverteShelfBackerToLetter(ByVal bk As ctlShelves.ShelfBackers) As String
        Select Case bk
            Case ctlShelves.ShelfBackers.Laminate
                ConverteShelfBackerToLetter = "L"
            Case ctlShelves.ShelfBackers.Veneer
                ConverteShelfBackerToLetter = "W"
            Case Else
                ConverteShelfBackerToLetter = ""
        End Select
    End Function
    Public Function ConverteStringToShelfHeight(ByVal str As String) As ctlShelves.ShelfHeights
        Select Case str
            Case "8" : ConverteStringToShelfHeight = ctlShelves.ShelfHeights.SH_8
            Case "16" : ConverteStringToShelfHeight = ctlShelves.ShelfHeights.SH_16
            Case "24" : ConverteStringToShelfHeight = ctlShelves.ShelfHeights.SH_24
            ' The fractional text "1 3/16" must match ConverteShelfHeightToString's output
            ' character for character, or round-tripping SH_1 fails.
            Case "1 3/16" : ConverteStringToShelfHeight = ctlShelves.ShelfHeights.SH_1
            Case "2" : ConverteStringToShelfHeight = ctlShelves.ShelfHeights.SH_2
        End Select
    End Function
    Public Function ConverteShelfHeightToString(ByVal H As ctlShelves.ShelfHeights) As String
        Select Case H
            Case ctlShelves.ShelfHeights.SH_16
                ConverteShelfHeightToString = "16"
            Case ctlShelves.ShelfHeights.SH_24
                ConverteShelfHeightToString = "24"
            Case ctlShelves.ShelfHeights.SH_8
                ConverteShelfHeightToString = "8"
            Case ctlShelves.ShelfHeights.SH_2
                ConverteShelfHeightToString = "2"
            Case ctlShelves.ShelfHeights.SH_1
                ConverteShelfHeightToString = "1 3/16"
            Case Else
                ' "0" matches no case in ConverteStringToShelfHeight, so an unlisted height does
                ' not convert back to itself.
                ConverteShelfHeightToString = "0"
        End Select
    End Function
    Public Function ConverteShelfDoorToString(ByVal dr As ctlShelves.ShelfDoorOptions) As String
        Select Case dr
            Case ctlShelves.ShelfDoorOptions.Glass
                ConverteShelfDoorToString = "Glass"
            Case ctlShelves.ShelfDoorOptions.Laminate
                ConverteShelfDoorToString = "Laminate"
            Case ctlShelves.ShelfDoorOptions.Veneer
                ConverteShelfDoorToString = "Veneer"
            Case ctlShelves.ShelfDoorOptions.None
                ConverteShelfDoorToString = "None"
            Case Else
                ConverteShelfDoorToString = "None"
        End Select
    End Function
    Public Function ConverteShelfDoorToLetter(ByVal dr As ctlShelves.ShelfDoorOptions) As String
        Select Case dr
            Case ctlShelves.ShelfDoorOptions.Glass
                ConverteShelfDoorToLetter = "G"
            Case ctlShelves.ShelfDoorOptions.Laminate
                ConverteShelfDoorToLetter = "L"
            Case ctlShelves.ShelfDoorOptions.Veneer
                ConverteShelfDoorToLetter = "W"
            Case Else
                ConverteShelfDoorToLetter = ""
        End Select
    End Function
    ''' <summary>
    ''' Accepts exactly the four strings ConverteShelfDoorToString produces. Other text gives the
    ''' enum's zero value.
    ''' </summary>
    Public Function ConverteStringToShelfDoor(ByVal str As String) As ctlShelves.ShelfDoorOptions
        Select Case str
            Case "None" : ConverteStringToShelfDoor = ctlShelves.ShelfDoorOptions.None
            Case "Glass" : ConverteStringToShelfDoor = ctlShelves.ShelfDoorOptions.Glass
            Case "Veneer" : ConverteStringToShelfDoor = ctlShelves.ShelfDoorOptions.Veneer
            Case "Laminate" : ConverteStringToShelfDoor = ctlShelves.ShelfDoorOptions.Laminate
        End Select
    End Function
    Public Function ConverteAccentLightTostring(ByVal ActLight As clsWorkwall.AccentLights) As String
        Select Case ActLight
            Case AccentLights.Accent_Light
                ConverteAccentLightTostring = "A"
            Case AccentLights.Empty_Channel
                ConverteAccentLightTostring = "E"
            ' None_Light and any unlisted value are both coded "N", so "N" does not tell them
            ' apart.
            Case Else : ConverteAccentLightTostring = "N"
        End Select
    End Function
    ''' <summary>
    ''' Uses the same G, L and W letters as the shelf functions. None gives an empty string.
    ''' </summary>
    Public Function ConverteBackerToString(ByVal Bk As WorkwallBackers) As String
        Select Case Bk
            Case WorkwallBackers.Glass
                ConverteBackerToString = "G"
            Case WorkwallBackers.Laminate
                ConverteBackerToString = "L"
            Case WorkwallBackers.Veneer
                ConverteBackerToString = "W"
            Case Else
                ConverteBackerToString = ""
        End Select
    End Function
    Public Function ConverteBackerWidthToString(ByVal bw As WorkwallBackerWidths) As String
        Select Case bw
            Case WorkwallBackerWidths.WBK_05
                ' WBK_05 is coded "2" and WBK_24 is coded "M". Any other value, such as an unset
                ' 0, gives an empty string.
                ConverteBackerWidthToString = "2"
            Case WorkwallBackerWidths.WBK_24
                ConverteBackerWidthToString = "M"
            Case Else : ConverteBackerWidthToString = ""
        End Select
    End Function

    Public Function ConverteShelfTypetoString(ByVal st As ctlShelves.ShelfTypes) As String
        Select Case st
            Case ctlShelves.ShelfTypes.Credenza_Top
                ConverteShelfTypetoString = "Credenza Top"
            Case ctlShelves.ShelfTypes.Floor_Supported
                ConverteShelfTypetoString = "Floor Shelf"
            Case ctlShelves.ShelfTypes.suspended_shelf
                ConverteShelfTypetoString = "Suspended Shelf"
            Case Else
                ' An unlisted shelf type gives an empty string rather than a name.
                ConverteShelfTypetoString = ""

        End Select
    End Function

End Class
