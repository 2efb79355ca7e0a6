' Writes a 3D raceway symbol record as key=value lines to file number 1, and builds 2D panel
' symbol names from a width and the first entry of cPanel. The raceway record takes its symbol
' name from SymbolName3D_Raceway and its rotation from the panel's raceway cover option. The 2D
' name is the "-U2" prefix plus the width, followed by a door code or a frame code with a power
' marker.
Partial Public Class frmPanelBuilder
    Inherits Form

    Private Sub RaceWay3D_Codes(ThisSymbol As String, iWidth As Integer, Depth As Integer)
        ' File number 1 must already be open, since each PrintLine writes one line of the record
        ' in this fixed order.
        PrintLine(1, "CT=" & ThisSymbol & " RaceWay") '1003
        PrintLine(1, "LC=UTOO3_RACEWAY-008")
        PrintLine(1, "SN=" & SymbolName3D_Raceway(iWidth))
        ' The insertion point is the centre of the footprint; / is floating division, so width 25
        ' and depth 3 give "12.5,1.5,0".
        PrintLine(1, "IP=" & iWidth / 2 & "," & Depth / 2 & ",0")

        ' Only these three outside cover options rotate the raceway 180 degrees; any other value
        ' writes RT=0.
        If cPanel(0).pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.OneInfoOutSide Or cPanel(0).pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.OneOutletOutSide Or cPanel(0).pPortedRaceWayCover = cU2Panel.PortedRaceWayCover.TwoInfoOutSide Then
            PrintLine(1, "RT=180")
        Else
            PrintLine(1, "RT=0")
        End If

        PrintLine(1, "EX=0")

    End Sub

    ''' <summary>
    ''' 2D Symbol Prefix
    ''' </summary>
    Private Function Symbol2DName_Prefx(ByVal PWidth As String) As String
        Symbol2DName_Prefx = "-U2" & PWidth
    End Function

    ''' <summary>
    ''' 2D Door Symbol Base
    ''' </summary>
    Private Function Symbol2DName_Base(ByVal PWidth As Integer) As String
        'Homogeneous Doors
        Dim s As String
        Dim SymPreFix As String
        Dim sPower As String = ""

        s = ""

        '-U228DRK
        SymPreFix = Symbol2DName_Prefx(Trim(CStr(PWidth)))
        If cPanel(0).pType = cU2Panel.FrameTypes.Door Then
            ' Swing side sets L or R and the knob sets K or L, so a right-swing door with a knob
            ' gives "-U228DRK".
            If Not cPanel(0).DoorSwingRight And Not cPanel(0).DoorKnob Then
                s = SymPreFix & "DLL"
            ElseIf Not cPanel(0).DoorSwingRight And cPanel(0).DoorKnob Then
                s = SymPreFix & "DLK"
            ElseIf cPanel(0).DoorSwingRight And Not cPanel(0).DoorKnob Then
                s = SymPreFix & "DRL"
            ElseIf cPanel(0).DoorSwingRight And cPanel(0).DoorKnob Then
                s = SymPreFix & "DRK"
            Else
                s = ""
            End If
        Else

            ' A power option in neither list leaves sPower empty, so the name ends in just "F", as
            ' in "-U228F".
            Select Case cPanel(0).pPowerOption
                Case cU2Panel.PowerOption.Non_power_no_raceway, cU2Panel.PowerOption.Non_power_with_raceway, cU2Panel.PowerOption.Hardwire
                    sPower = "-"
                Case cU2Panel.PowerOption.Circuit_3, cU2Panel.PowerOption.Circuit_6, cU2Panel.PowerOption.Circuit_3_NRC, cU2Panel.PowerOption.Circuit_6_NRC, cU2Panel.PowerOption.Circuit_3_NYC, cU2Panel.PowerOption.Circuit_3_NYPA, cU2Panel.PowerOption.Circuit_6_NYC, cU2Panel.PowerOption.Circuit_6_NYPA, cU2Panel.PowerOption.Circuit_4_22, cU2Panel.PowerOption.Circuit_4_22_NYC, cU2Panel.PowerOption.Circuit_4_22_NYPA, cU2Panel.PowerOption.Circuit_4_22_NRC, cU2Panel.PowerOption.Circuit_4_31, cU2Panel.PowerOption.Circuit_4_31_NYC, cU2Panel.PowerOption.Circuit_4_31_NYPA, cU2Panel.PowerOption.Circuit_4_31_NRC
                    sPower = "P"
            End Select

            s = SymPreFix & "F" & sPower

        End If

        Symbol2DName_Base = s

    End Function

End Class
