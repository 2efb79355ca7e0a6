' Converts panel settings held in the shared cPanel array into catalog part numbers. It also maps
' between the cU2Panel height, width and frame enumerations and their numeric or text forms.
' FindPartNumber_Frame is the central routine. It takes the indexed panel's width through
' FindWidthInFeet and its height through ConvertPanelHeight_Str and FindRealHeight. It then
' appends power, framing and door codes taken from cPanel(0). The enum converters return a zero or
' none member for unknown input, so callers get a usable value rather than an exception.
Option Explicit On
Imports PPU2.mPanelBuilder

Module mPanelInfo

    ''' <summary>
    ''' Widths that are whole feet are divided by 12, so 48 gives 4. A width that is not a multiple
    ''' of 12, such as 30, comes back unchanged. The result can therefore be in feet or in inches.
    ''' </summary>
    Public Function FindWidthInFeet(ByVal WW As Integer) As Integer
        Dim TempFind As Integer
        TempFind = WW Mod 12
        If TempFind = 0 Then
            FindWidthInFeet = (WW / 12)
        Else
            FindWidthInFeet = WW
        End If

    End Function

    ''' <summary>
    ''' Subtracts 2 from the nominal height, so 40 gives 38. FindPartNumber_Frame skips this step
    ''' for add-on frames.
    ''' </summary>
    Public Function FindRealHeight(ByVal HH As Integer) As Integer
        FindRealHeight = HH - 2
    End Function

    ''' <summary>
    ''' Assembles a frame part number as base code, power letter, size field, power option and
    ''' framing or door suffix. Only the base code and size come from cPanel(Index); the remaining
    ''' parts come from cPanel(0).
    ''' </summary>
    Public Function FindPartNumber_Frame(ByVal Index As Integer, ByVal TheWidth As cU2Panel.PanelWidths) As String
        Dim Width As String, BaseType As String
        Dim Power As String = ""
        Dim PowerOpt As String = ""
        Dim Framing As String = ""
        Dim DoorSwing As String = ""

        Dim Utils As New PBComm.cComm
        ' Doors keep this value unchanged, while every other frame type is converted to feet just
        ' below.
        Dim TheWidthInt As Integer = Utils.ConvertStrToInt(TheWidth)

        If cPanel(Index).pType <> cU2Panel.FrameTypes.Door Then
            TheWidthInt = FindWidthInFeet(TheWidthInt)
        End If
        Dim mPanelHeight As Integer = Utils.ConvertStrToInt(ConvertPanelHeight_Str(cPanel(Index).pPanelHeight))

        If cPanel(Index).pType <> cU2Panel.FrameTypes.AddOn_Glazed And cPanel(Index).pType <> cU2Panel.FrameTypes.AddOn_Fabric Then
            mPanelHeight = FindRealHeight(mPanelHeight)
        End If

        ' A one-digit height gets a leading zero, so the size field is the width followed by two
        ' height digits. For example, width 4 with height 8 (6 after trimming) gives "406", and
        ' height 40 gives "438".
        If Len(CStr(mPanelHeight)) < 2 Then
            Width = TheWidthInt & "0" & mPanelHeight
        Else
            Width = TheWidthInt & mPanelHeight
        End If


        ' The power codes come from cPanel(0) whatever Index is, so every panel built here shares
        ' the first panel's power option. An option not listed leaves Power and PowerOpt empty,
        ' and the part number then has an empty segment.
        Select Case cPanel(0).pPowerOption
            Case cU2Panel.PowerOption.Non_power_with_raceway
                Power = "N"
                PowerOpt = "B"
            Case cU2Panel.PowerOption.Non_power_no_raceway
                Power = "N"
                PowerOpt = "BE"

            Case cU2Panel.PowerOption.Circuit_3
                Power = "P"
                PowerOpt = "B"
            Case cU2Panel.PowerOption.Circuit_3_NYC
                Power = "P"
                PowerOpt = "Y"
            Case cU2Panel.PowerOption.Circuit_3_NYPA
                Power = "P"
                PowerOpt = "R"
            Case cU2Panel.PowerOption.Circuit_3_NRC
                Power = "P"
                PowerOpt = "BE"

            Case cU2Panel.PowerOption.Circuit_6
                Power = "P"
                PowerOpt = "6"
            Case cU2Panel.PowerOption.Circuit_6_NYC
                Power = "P"
                PowerOpt = "X"
            Case cU2Panel.PowerOption.Circuit_6_NYPA
                Power = "P"
                PowerOpt = "K"
            Case cU2Panel.PowerOption.Circuit_6_NRC
                Power = "P"
                PowerOpt = "6E"

            Case cU2Panel.PowerOption.Circuit_4_22
                Power = "P"
                PowerOpt = "2"
            Case cU2Panel.PowerOption.Circuit_4_22_NYC
                Power = "P"
                PowerOpt = "W"
            Case cU2Panel.PowerOption.Circuit_4_22_NYPA
                Power = "P"
                PowerOpt = "T"
            Case cU2Panel.PowerOption.Circuit_4_22_NRC
                Power = "P"
                PowerOpt = "2E"

            Case cU2Panel.PowerOption.Circuit_4_31
                Power = "P"
                PowerOpt = "4"
            Case cU2Panel.PowerOption.Circuit_4_31_NYC
                Power = "P"
                PowerOpt = "V"
            Case cU2Panel.PowerOption.Circuit_4_31_NYPA
                Power = "P"
                PowerOpt = "S"
            Case cU2Panel.PowerOption.Circuit_4_31_NRC
                Power = "P"
                PowerOpt = "4E"

            Case cU2Panel.PowerOption.Hardwire
                Power = "P"
                PowerOpt = "C"

        End Select
        ' The "FF" framing suffix applies only when the first panel is Segmented or FullHeight.
        ' The door suffix is set only when it is a Door, and any type not listed leaves both
        ' suffixes empty.
        Select Case cPanel(0).pType
            Case cU2Panel.FrameTypes.Core
                Framing = ""
            Case cU2Panel.FrameTypes.Monolithic
                Framing = ""
            Case cU2Panel.FrameTypes.Glazed
                Framing = ""
            Case cU2Panel.FrameTypes.Laminate
                Framing = ""
            Case cU2Panel.FrameTypes.Segmented
                Framing = "FF"
            Case cU2Panel.FrameTypes.FullHeight
                Framing = "FF"
            Case cU2Panel.FrameTypes.Door
                ' The suffix is "K" with a knob, else "H", then the swing side, "R" or "L".
                If cPanel(0).DoorKnob = True And cPanel(0).DoorSwingRight = True Then
                    DoorSwing = "KR"
                ElseIf cPanel(0).DoorKnob = False And cPanel(0).DoorSwingRight = True Then
                    DoorSwing = "HR"
                ElseIf cPanel(0).DoorKnob = True And cPanel(0).DoorSwingRight = False Then
                    DoorSwing = "KL"
                ElseIf cPanel(0).DoorKnob = False And cPanel(0).DoorSwingRight = False Then
                    DoorSwing = "HL"
                End If
            Case Else
        End Select

        ' The base code follows cPanel(Index), and the suffixes follow cPanel(0). Take a Segmented
        ' panel 48 wide at height 40, with Circuit_3 and a Segmented first panel. That gives Power
        ' "P", Width "438", PowerOpt "B" and Framing "FF", so the result is "E2SP-438-BFF".
        Select Case cPanel(Index).pType
            Case cU2Panel.FrameTypes.Core
                BaseType = "E2B"
                FindPartNumber_Frame = BaseType & Power & "-" & Width & "-" & PowerOpt & Framing
            Case cU2Panel.FrameTypes.Monolithic
                BaseType = "E2M"
                FindPartNumber_Frame = BaseType & Power & "-" & Width & "-" & PowerOpt & Framing
            Case cU2Panel.FrameTypes.FullHeight
                BaseType = "E2L"
                FindPartNumber_Frame = BaseType & Power & "-" & Width & "-" & PowerOpt & Framing
            Case cU2Panel.FrameTypes.Segmented
                BaseType = "E2S"
                FindPartNumber_Frame = BaseType & Power & "-" & Width & "-" & PowerOpt & Framing
            Case cU2Panel.FrameTypes.Glazed
                BaseType = "E2G"
                FindPartNumber_Frame = BaseType & Power & "-" & Width & "-" & PowerOpt & Framing
            Case cU2Panel.FrameTypes.Laminate
                BaseType = "E2D"
                FindPartNumber_Frame = BaseType & Power & "-" & Width & "-" & PowerOpt & Framing
            Case cU2Panel.FrameTypes.Door
                ' Doors take no power code. A 36 wide, 80 high door with a knob and left swing
                ' gives "E2DS-3678-BKL".
                FindPartNumber_Frame = "E2DS" & "-" & Width & "-B" & DoorSwing
            ' Add-ons carry only the size, and their height was not reduced by 2. So a fabric
            ' add-on 48 wide at height 16 gives "E2AM-416".
            Case cU2Panel.FrameTypes.AddOn_Fabric
                FindPartNumber_Frame = "E2AM" & "-" & Width
            Case cU2Panel.FrameTypes.AddOn_Glazed
                ' The glazed add-on suffix depends on the first panel. It is "G" on a Glazed first
                ' panel, "F" on the solid frame types listed, and an empty part number otherwise,
                ' for example when the first panel is a Door.
                If cPanel(0).pType = cU2Panel.FrameTypes.Glazed Then
                    FindPartNumber_Frame = "E2AG" & "-" & Width & "-G"
                ElseIf cPanel(0).pType = cU2Panel.FrameTypes.Core Or _
                        cPanel(0).pType = cU2Panel.FrameTypes.FullHeight Or _
                        cPanel(0).pType = cU2Panel.FrameTypes.Monolithic Or _
                        cPanel(0).pType = cU2Panel.FrameTypes.Segmented Or _
                        cPanel(0).pType = cU2Panel.FrameTypes.Laminate Then
                    FindPartNumber_Frame = "E2AG" & "-" & Width & "-F"
                Else
                    FindPartNumber_Frame = ""
                End If
            ' A frame type not handled above gives an empty part number rather than an error.
            Case Else
                FindPartNumber_Frame = ""
        End Select
    End Function

    ''' <summary>
    ''' Returns the nominal height as text, or Nothing for any member not listed, including PH_0.
    ''' </summary>
    Public Function ConvertPanelHeight_Str(ByVal PH As cU2Panel.PanelHeights) As String
        Select Case PH
            Case cU2Panel.PanelHeights.PH_8
                Return ("8")
            Case cU2Panel.PanelHeights.PH_16
                Return ("16")
            Case cU2Panel.PanelHeights.PH_32
                Return ("32")
            Case cU2Panel.PanelHeights.PH_40
                Return ("40")
            Case cU2Panel.PanelHeights.PH_48
                Return ("48")
            Case cU2Panel.PanelHeights.PH_56
                Return ("56")
            Case cU2Panel.PanelHeights.PH_64
                Return ("64")
            Case cU2Panel.PanelHeights.PH_72
                Return ("72")
            Case cU2Panel.PanelHeights.PH_80
                Return ("80")
            Case Else
                Return (Nothing)
        End Select
    End Function

    ''' <summary>
    ''' Does the reverse of ConvertPanelHeight_Str. Any text that is not one of the listed heights
    ''' yields PH_0.
    ''' </summary>
    Public Function ConvertPanelHeights_Str_PanelHeight(ByVal PH As String) As cU2Panel.PanelHeights
        Select Case PH
            Case "8"
                Return cU2Panel.PanelHeights.PH_8
            Case "16"
                Return cU2Panel.PanelHeights.PH_16
            Case "32"
                Return cU2Panel.PanelHeights.PH_32
            Case "40"
                Return cU2Panel.PanelHeights.PH_40
            Case "48"
                Return cU2Panel.PanelHeights.PH_48
            Case "56"
                Return cU2Panel.PanelHeights.PH_56
            Case "64"
                Return cU2Panel.PanelHeights.PH_64
            Case "72"
                Return cU2Panel.PanelHeights.PH_72
            Case "80"
                Return cU2Panel.PanelHeights.PH_80
            Case Else
                Return cU2Panel.PanelHeights.PH_0
        End Select
    End Function

    ''' <summary>
    ''' Enum.IsDefined guards the cast. An undefined number shows a message box and returns
    ''' Base_None rather than an enum value outside the declared members.
    ''' </summary>
    Public Function ConvertPanelFrames_Num_PFType(ByVal PFramesNum As Integer) As cU2Panel.FrameTypes
        If Not (System.Enum.IsDefined(GetType(cU2Panel.FrameTypes), PFramesNum)) Then
            MsgBox(PFramesNum & " is not defined.")
            Return cU2Panel.FrameTypes.Base_None
        Else
            Return CType(PFramesNum, PPU2.cU2Panel.FrameTypes)
        End If

    End Function
    ''' <summary>
    ''' Applies the same guard to widths. An undefined number shows a message box and returns PW_0.
    ''' </summary>
    Public Function ConvertWidth_Num_PWType(ByVal WidthNumber As Integer) As cU2Panel.PanelWidths
        If Not (System.Enum.IsDefined(GetType(cU2Panel.PanelWidths), WidthNumber)) Then
            MsgBox(WidthNumber & " is not defined.")
            Return cU2Panel.PanelWidths.PW_0
        Else
            Return (CType(WidthNumber, PPU2.cU2Panel.PanelWidths))
        End If

    End Function
End Module
