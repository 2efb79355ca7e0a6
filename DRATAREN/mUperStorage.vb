''' <summary>
''' Translates between stanchion kit, hutch shelf and overhead storage enum values and their display
''' or code strings, and builds part-number strings for entries in the cStanchionKit, cHutchShelf
''' and cOverhead collections. The string-to-enum converters return a default member for any text
''' they don't recognize, and the enum-to-string converters return a default string for any unlisted
''' value, so a round trip holds only for the listed pairs. The part-number builders take an index
''' into those collections and assemble the number from width, height, material, door and lock
''' codes, some of which come from converters defined elsewhere (ConvertStorageWidth_BW_str,
''' LockOption_Str, MaterialOption_Str). The constant overheadHeight is the single source of the
''' "16" height text for both height converters.
''' </summary>
Module mUperStorage
    Public HutchShelfHeight As Integer = 4
    Public Const ActuallyShelfHeight As Double = 0.75
    ''' <summary>
    ''' Both height converters use this constant for SH_16, so changing it changes the output string
    ''' and the accepted input string together.
    ''' </summary>
    Public Const overheadHeight As String = "16"
#Region "Function Option conversions"
    ''' <summary>
    ''' Only the exact texts "DualLeft" and "DualRight" are recognized; every other string,
    ''' including empty text, yields InLine, which therefore doubles as the fallback.
    ''' </summary>
    Public Function ConvertFunctionOption_Str_FO(s As String) As StanchionKit.FunctionOption
        Select Case s
            Case "DualLeft"
                Return StanchionKit.FunctionOption.DualLeft
            Case "DualRight"
                Return StanchionKit.FunctionOption.DualRight
            Case Else
                Return StanchionKit.FunctionOption.InLine
        End Select
    End Function
    ''' <summary>
    ''' This is the inverse of ConvertFunctionOption_Str_FO, so the three values survive a round
    ''' trip; any value other than DualLeft or DualRight is written as "InLine".
    ''' </summary>
    Public Function ConvertFunctionOption_FO_Str(fo As StanchionKit.FunctionOption) As String
        Select Case fo
            Case StanchionKit.FunctionOption.DualLeft
                Return "DualLeft"
            Case StanchionKit.FunctionOption.DualRight
                Return "DualRight"
            Case Else
                Return "InLine"
        End Select
    End Function
#End Region
    ''' <summary>
    ''' Wood and any unlisted material both give "Wood", so an unexpected value can't be told apart
    ''' from Wood in the output.
    ''' </summary>
    Public Function ConvertHutchShelfType_HS_Str(type As HutchShelf.HutchshelfMaterial) As String
        Select Case type
            Case HutchShelf.HutchshelfMaterial.Laminate
                Return "Laminate"
            Case HutchShelf.HutchshelfMaterial.Wood
                Return "Wood"
            Case Else
                Return "Wood"

        End Select
    End Function
    ''' <summary>
    ''' An unlisted unit yields an empty string, and ConvertOverheadType_Str_OH would read that back
    ''' as SingleSidedOpen.
    ''' </summary>
    Public Function ConvertOverheadType_Oh_Str(type As Overhead.OverheadStorageUnits) As String
        Select Case type
            Case Overhead.OverheadStorageUnits.SingleSidedOpen
                Return "Single Sided Open"
            Case Overhead.OverheadStorageUnits.SingleSidedHingedDoor
                Return "Single Sided Hinged Door"
            Case Overhead.OverheadStorageUnits.SingleSidedHingedDoor_FullHingedDoor
                Return "Single Sided Hinged Door, Full"
            Case Overhead.OverheadStorageUnits.SingleSidedSlidingDoor
                Return "Single Sided Sliding Door"
            Case Overhead.OverheadStorageUnits.SingleSidedSlidingDoor_DoubleSlidingDoor
                Return "Single Sided Double Sliding Door"
            Case Overhead.OverheadStorageUnits.DualSidedOpen
                Return "Dual Sided Open"
            Case Overhead.OverheadStorageUnits.DualSidedSlidingDoors
                Return "Dual Sided Sliding Door"
            Case Else
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' Input must match the labels of ConvertOverheadType_Oh_Str exactly; anything else, including
    ''' the empty string that function returns for unlisted units, falls back to SingleSidedOpen.
    ''' </summary>
    Public Function ConvertOverheadType_Str_OH(type As String) As Overhead.OverheadStorageUnits
        Select Case type
            Case "Single Sided Open"
                Return Overhead.OverheadStorageUnits.SingleSidedOpen
            Case "Single Sided Hinged Door"
                Return Overhead.OverheadStorageUnits.SingleSidedHingedDoor
            Case "Single Sided Hinged Door, Full"
                Return Overhead.OverheadStorageUnits.SingleSidedHingedDoor_FullHingedDoor
            Case "Single Sided Sliding Door"
                Return Overhead.OverheadStorageUnits.SingleSidedSlidingDoor
            Case "Single Sided Double Sliding Door"
                Return Overhead.OverheadStorageUnits.SingleSidedSlidingDoor_DoubleSlidingDoor
            Case "Dual Sided Open"
                Return Overhead.OverheadStorageUnits.DualSidedOpen
            Case "Dual Sided Sliding Door"
                Return Overhead.OverheadStorageUnits.DualSidedSlidingDoors
            Case Else
                Return Overhead.OverheadStorageUnits.SingleSidedOpen
        End Select
    End Function
    ''' <summary>
    ''' Maps the single-letter slot codes to labels; N and any unlisted value both produce "NO
    ''' ACCY".
    ''' </summary>
    Public Function ConvertFAccessoryFunction_Str(ac As StanchionKit.AccessorySlotFunctionality) As String
        Select Case ac
            Case StanchionKit.AccessorySlotFunctionality.A
                Return "SNG ACCY RT"
            Case StanchionKit.AccessorySlotFunctionality.B
                Return "SNG ACCY LF"
            Case StanchionKit.AccessorySlotFunctionality.C
                Return "SNG ACCY PR"
            Case StanchionKit.AccessorySlotFunctionality.D
                Return "DBL ACCY RT"
            Case StanchionKit.AccessorySlotFunctionality.E
                Return "DBL ACCY LF"
            Case StanchionKit.AccessorySlotFunctionality.F
                Return "DBL ACCY PR"
            Case StanchionKit.AccessorySlotFunctionality.L
                Return "NO ACCY LF"
            Case StanchionKit.AccessorySlotFunctionality.R
                Return "NO ACCY RT"
            Case StanchionKit.AccessorySlotFunctionality.N
                Return "NO ACCY"
            Case Else
                Return "NO ACCY"
        End Select
    End Function
    ''' <summary>
    ''' Inverse of ConvertFAccessoryFunction_Str; any text that is not one of the nine exact labels
    ''' comes back as N.
    ''' </summary>
    Public Function ConvertAccessoryFunction_Str_AF(ByVal AF As String) As StanchionKit.AccessorySlotFunctionality
        Select Case AF
            Case "SNG ACCY RT"
                Return StanchionKit.AccessorySlotFunctionality.A
            Case "SNG ACCY LF"
                Return StanchionKit.AccessorySlotFunctionality.B
            Case "SNG ACCY PR"
                Return StanchionKit.AccessorySlotFunctionality.C
            Case "DBL ACCY RT"
                Return StanchionKit.AccessorySlotFunctionality.D
            Case "DBL ACCY LF"
                Return StanchionKit.AccessorySlotFunctionality.E
            Case "DBL ACCY PR"
                Return StanchionKit.AccessorySlotFunctionality.F
            Case "NO ACCY LF"
                Return StanchionKit.AccessorySlotFunctionality.L
            Case "NO ACCY RT"
                Return StanchionKit.AccessorySlotFunctionality.R
            Case "NO ACCY"
                Return StanchionKit.AccessorySlotFunctionality.N
            Case Else
                Return StanchionKit.AccessorySlotFunctionality.N
        End Select
    End Function
    ''' <summary>
    ''' Unlisted heights fall back to "10", so they can't be told apart from SH_10 once converted.
    ''' </summary>
    Public Function ConvertStanchionHeight_SH_str(ByVal SH As StanchionKit.StanchionKitHeights) As String
        Select Case SH
            Case StanchionKit.StanchionKitHeights.SH_10
                Return "10"
            Case StanchionKit.StanchionKitHeights.SH_11
                Return "11"
            Case StanchionKit.StanchionKitHeights.SH_12
                Return "12"
            Case StanchionKit.StanchionKitHeights.SH_15
                Return "15"
            Case StanchionKit.StanchionKitHeights.SH_16
                Return overheadHeight
            Case StanchionKit.StanchionKitHeights.SH_18
                Return "18"
            Case Else
                Return "10"
        End Select
    End Function
    ''' <summary>
    ''' The Case for overheadHeight matches whatever text that constant holds, currently "16";
    ''' unknown text returns SH_10.
    ''' </summary>
    Public Function ConvertStanchionHeight_Str_SH(ByVal SH As String) As StanchionKit.StanchionKitHeights
        Select Case SH
            Case "10"
                Return StanchionKit.StanchionKitHeights.SH_10
            Case "11"
                Return StanchionKit.StanchionKitHeights.SH_11
            Case "12"
                Return StanchionKit.StanchionKitHeights.SH_12
            Case "15"
                Return StanchionKit.StanchionKitHeights.SH_15
            Case overheadHeight
                Return StanchionKit.StanchionKitHeights.SH_16
            Case "18"
                Return StanchionKit.StanchionKitHeights.SH_18
            Case Else
                Return StanchionKit.StanchionKitHeights.SH_10
        End Select
    End Function
    ''' <summary>
    ''' Concatenates "QUSS-", the height text, the width text, "-", then the ToString output of
    ''' Configuration, KitHeightCode and AccessoryFunctionality. If these are enum values, ToString
    ''' gives the member name, so the accessory part is a short code such as "C" rather than the
    ''' "SNG ACCY PR" label. For example, a kit at SH_12 gives a number starting "QUSS-12" followed
    ''' by the width text. i must be a valid index into cStanchionKit.
    ''' </summary>
    Public Function StanchionKitsPartnumber(i As Integer) As String
        Return "QUSS-" & ConvertStanchionHeight_SH_str(cStanchionKit(i).KitHeight) & ConvertStorageWidth_BW_str(cStanchionKit(i).kitWidth) & "-" & cStanchionKit(i).Configuration.ToString & cStanchionKit(i).KitHeightCode.ToString & cStanchionKit(i).AccessoryFunctionality.ToString
    End Function
    ''' <summary>
    ''' Laminate ends the number in "-L" and every other material in "-W", matching the Wood
    ''' fallback of ConvertHutchShelfType_HS_Str; the "16" is written into the prefix here instead
    ''' of being taken from overheadHeight.
    ''' </summary>
    Public Function HutchShelfPartnumber(i As Integer) As String
        If cHutchShelf(i).Material = HutchShelf.HutchshelfMaterial.Laminate Then
            Return "QUHT-16" & ConvertStorageWidth_BW_str(cHutchShelf(i).HutchWidth) & "-L"
        Else
            Return "QUHT-16" & ConvertStorageWidth_BW_str(cHutchShelf(i).HutchWidth) & "-W"
        End If
    End Function
    ''' <summary>
    ''' Builds "QUS2-16" for dual-sided units and "QUS1-16" for single-sided ones, then the width,
    ''' "-", a letter for unit type and door side, the surface letter, the door material option, "V"
    ''' for sliding or "N" for hinged doors, and the lock text. Open units end in "NNN" instead of
    ''' door material, door style and lock.
    ''' </summary>
    Public Function OverheadPartnumber(i As Integer) As String
        Dim c As Overhead = cOverhead(i)
        Dim upper As String = "QUS2-16"
        Dim width As String = ConvertStorageWidth_BW_str(c.OverHeadWidth)
        Dim DoorLock As String = LockOption_Str(c.DoorLock)
        Dim DoorMaterial As String
        ' Despite the variable name, this letter comes from the case surface material; the door's
        ' own material is added separately through MaterialOption_Str(c.DoorMaterial).
        If c.CaseSurfaceMaterial = Overhead.OverheadSurfaceMaterial.Laminate Then
            DoorMaterial = "L"
        Else
            DoorMaterial = "W"
        End If
        Select Case c.Unit
            Case Overhead.OverheadStorageUnits.DualSidedOpen
                ' Example: a laminate-surfaced dual-sided open unit with width text w gives
                ' "QUS2-16" & w & "-JLNNN".
                Dim partNumber As New System.Text.StringBuilder("QUS2-16" & width & "-J" & DoorMaterial & "NNN")
                Return partNumber.ToString

            Case Overhead.OverheadStorageUnits.DualSidedSlidingDoors

                ' A left proud sliding door gets "E" and any other setting gets "D"; the
                ' single-sided sliding door below uses the same two letters.
                If c.Sliding = cStorage.SlidingDoorProud.Left Then

                    Dim partNumber As New System.Text.StringBuilder("QUS2-16" & width & "-E" & DoorMaterial & MaterialOption_Str(c.DoorMaterial) & "V" & DoorLock)
                    Return partNumber.ToString

                Else

                    Dim partNumber As New System.Text.StringBuilder("QUS2-16" & width & "-D" & DoorMaterial & MaterialOption_Str(c.DoorMaterial) & "V" & DoorLock)
                    Return partNumber.ToString
                End If
            Case Overhead.OverheadStorageUnits.SingleSidedHingedDoor
                ' Only an open box at the right gives "A"; every other location gives "B".
                If c.OpenLocation = cStorage.OpenBoxLocation.Right Then
                    Dim partnumber As New System.Text.StringBuilder("QUS1-16" & width & "-A" & DoorMaterial & MaterialOption_Str(c.DoorMaterial) & "N" & DoorLock)
                    Return partnumber.ToString
                Else
                    Dim partnumber As New System.Text.StringBuilder("QUS1-16" & width & "-B" & DoorMaterial & MaterialOption_Str(c.DoorMaterial) & "N" & DoorLock)
                    Return partnumber.ToString
                End If

            Case Overhead.OverheadStorageUnits.SingleSidedHingedDoor_FullHingedDoor
                ' The full hinged door has a single letter, "C", with no side choice.
                Dim partnumber As New System.Text.StringBuilder("QUS1-16" & width & "-C" & DoorMaterial & MaterialOption_Str(c.DoorMaterial) & "N" & DoorLock)
                Return partnumber.ToString
            Case Overhead.OverheadStorageUnits.SingleSidedOpen
                ' Like the dual-sided open unit, this ends in "NNN", but with "H" and the QUS1
                ' prefix.
                Dim partnumber As New System.Text.StringBuilder("QUS1-16" & width & "-H" & DoorMaterial & "NNN")
                Return partnumber.ToString
            Case Overhead.OverheadStorageUnits.SingleSidedSlidingDoor
                If c.Sliding = cStorage.SlidingDoorProud.Left Then
                    Dim partnumber As New System.Text.StringBuilder("QUS1-16" & width & "-E" & DoorMaterial & MaterialOption_Str(c.DoorMaterial) & "V" & DoorLock)
                    Return partnumber.ToString
                Else
                    Dim partnumber As New System.Text.StringBuilder("QUS1-16" & width & "-D" & DoorMaterial & MaterialOption_Str(c.DoorMaterial) & "V" & DoorLock)
                    Return partnumber.ToString
                End If
            Case Overhead.OverheadStorageUnits.SingleSidedSlidingDoor_DoubleSlidingDoor
                ' The double sliding door follows the same left/other split as the single sliding
                ' door but uses "G" and "F".
                If c.Sliding = cStorage.SlidingDoorProud.Left Then
                    Dim partnumber As New System.Text.StringBuilder("QUS1-16" & width & "-G" & DoorMaterial & MaterialOption_Str(c.DoorMaterial) & "V" & DoorLock)
                    Return partnumber.ToString
                Else
                    Dim partnumber As New System.Text.StringBuilder("QUS1-16" & width & "-F" & DoorMaterial & MaterialOption_Str(c.DoorMaterial) & "V" & DoorLock)
                    Return partnumber.ToString
                End If
            ' An unlisted unit returns an empty string instead of a part number.
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Unlisted kits return an empty string, which ConvertStanchionKits_str_kit would read back as
    ''' G.
    ''' </summary>
    Public Function ConvertStanchion_Kit_Str(c As cStorage.StanchionKits) As String
        Select Case c
            Case cStorage.StanchionKits.G
                Return "Kit - G"
            Case cStorage.StanchionKits.H
                Return "Kit - H"
            Case cStorage.StanchionKits.M
                Return "Kit - M"
            Case cStorage.StanchionKits.N
                Return "Kit - N"
            Case cStorage.StanchionKits.P
                Return "Kit - P"
            Case cStorage.StanchionKits.Q
                Return "Kit - Q"
            Case Else
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' Only the six exact "Kit - X" labels are recognized; any other text falls back to G.
    ''' </summary>
    Public Function ConvertStanchionKits_str_kit(ByVal c As String) As cStorage.StanchionKits
        Select Case c
            Case "Kit - G"
                Return cStorage.StanchionKits.G
            Case "Kit - H"
                Return cStorage.StanchionKits.H
            Case "Kit - M"
                Return cStorage.StanchionKits.M
            Case "Kit - N"
                Return cStorage.StanchionKits.N
            Case "Kit - P"
                Return cStorage.StanchionKits.P
            Case "Kit - Q"
                Return cStorage.StanchionKits.Q
            Case Else
                Return cStorage.StanchionKits.G
        End Select
    End Function
End Module
