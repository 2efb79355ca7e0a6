' A dialog for editing the first panel in cPanel: its top cap, its door swing, handle and surface,
' and its base raceway power type with the matching no-raceway cover. Load copies the panel's
' stored values into the radio buttons and shows or hides the door and power groups by panel type.
' It then calls LoadBaseRacewayPower, which fills both combo boxes and preselects the stored power
' choice. After that, top cap changes and power selections refill or enable the lists through
' their event handlers, and CheckGroovedValue and the off-modular-pad check can refuse a top cap
' change. Only cmdOK writes the choices back to cPanel(0) and sets ok, which FormClosed turns into
' the shared Cancel flag.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class frmOptions_Panel
    ''' <summary>
    ''' Only cmdOK sets this to True, just before closing. Every other way out leaves its default
    ''' False, so FormClosed reports a cancel.
    ''' </summary>
    Private ok As Boolean
    ''' <summary>
    ''' Maps the power combo's text back to a PowerTypes value by exact match against the mPanelInfo
    ''' strings. For example, text equal to strCircuit4_3plus1NRC gives PW_4Circuit31NRC. Empty or
    ''' unmatched text falls to PW_None, the same result strNoPower gives.
    ''' </summary>
    Private Function PowerOptions() As cHWPanel.PowerTypes
        Select Case cboBaseRacewayPower.Text
            Case mPanelInfo.strCircuit3
                Return cHWPanel.PowerTypes.PW_3Circuit
            Case mPanelInfo.strCircuit3NYC
                Return cHWPanel.PowerTypes.PW_3CircuitNYC
            Case mPanelInfo.strCircuit3NYAP
                Return cHWPanel.PowerTypes.PW_3CircuitNYPA
            Case mPanelInfo.strCircuit3NRC
                Return cHWPanel.PowerTypes.PW_3CirCuitNRC
            Case mPanelInfo.strCircuit4_2plus2
                Return cHWPanel.PowerTypes.PW_4Circuit22
            Case mPanelInfo.strCircuit4_2plus2NYC
                Return cHWPanel.PowerTypes.PW_4Circuit22NYC
            Case mPanelInfo.strCircuit4_2plus2NYAP
                Return cHWPanel.PowerTypes.PW_4Circuit22NYPA
            Case mPanelInfo.strCircuit4_2plus2NRC
                Return cHWPanel.PowerTypes.PW_4Circuit22NRC
            Case mPanelInfo.strCircuit4_3plus1
                Return cHWPanel.PowerTypes.PW_4Circuit31
            Case mPanelInfo.strCircuit4_3plus1NYC
                Return cHWPanel.PowerTypes.PW_4Circuit31NYC
            Case mPanelInfo.strCircuit4_3plus1NYAP
                Return cHWPanel.PowerTypes.PW_4Circuit31NYPA
            Case mPanelInfo.strCircuit4_3plus1NRC
                Return cHWPanel.PowerTypes.PW_4Circuit31NRC
            Case mPanelInfo.strNoPower
                Return cHWPanel.PowerTypes.PW_None
            Case mPanelInfo.strNoPowerNYPA
                Return cHWPanel.PowerTypes.PW_NonePoweredNYPA
            Case mPanelInfo.strHardwire
                Return cHWPanel.PowerTypes.PW_Hardwire
            Case mPanelInfo.strOPenBase
                Return cHWPanel.PowerTypes.PW_OpenBase
            Case Else
                Return cHWPanel.PowerTypes.PW_None
        End Select

    End Function
    ''' <summary>
    ''' A disabled cover combo gives None, while an enabled one with unmatched or blank text gives
    ''' NRC_NonePower. So the two values separate "no cover list in use" from "list in use but
    ''' nothing recognised". Only the NRC power entries, or LoadBaseRacewayPower for a stored NRC
    ''' type, enable the combo.
    ''' </summary>
    Private Function NoBaseRacewayCover() As cHWPanel.NoRaceWayCover
        If cboNoBaseRacewayCove.Enabled Then
            Select Case cboNoBaseRacewayCove.Text
                Case mPanelInfo.strCover
                    Return cHWPanel.NoRaceWayCover.NRC_OrdSep
                Case mPanelInfo.strNoPowerAccess
                    Return cHWPanel.NoRaceWayCover.NRC_NonePower
                Case mPanelInfo.strPowerIn
                    Return cHWPanel.NoRaceWayCover.NRC_PowerIn
                Case mPanelInfo.strPowerOut
                    Return cHWPanel.NoRaceWayCover.NRC_PowerOut
                Case mPanelInfo.strPowerTwo
                    Return cHWPanel.NoRaceWayCover.NRC_PowerTwo
                Case mPanelInfo.strGangIn
                    Return cHWPanel.NoRaceWayCover.NRC_PowerSingleGangIn
                Case mPanelInfo.strGangOut
                    Return cHWPanel.NoRaceWayCover.NRC_PowerSingleGangOut
                Case mPanelInfo.strGangTwo
                    Return cHWPanel.NoRaceWayCover.NRC_PowerSingleGangTwo
                Case mPanelInfo.strInfoIn
                    Return cHWPanel.NoRaceWayCover.NRC_PowerInfoIn
                Case mPanelInfo.strInfoOut
                    Return cHWPanel.NoRaceWayCover.NRC_PowerInfoOut
                Case mPanelInfo.strInfoTwo
                    Return cHWPanel.NoRaceWayCover.NRC_PowerInfoTwo
                Case Else
                    Return cHWPanel.NoRaceWayCover.NRC_NonePower
            End Select
        Else
            Return cHWPanel.NoRaceWayCover.None
        End If
    End Function

    ''' <summary>
    ''' Refuses a move away from the Painted Grooved or None top cap while the panel has an attached
    ''' topper or canopy. The conflict holds when either the stored TopCap or the matching radio
    ''' button is Grooved or None. On conflict it warns and closes the whole form with ok still
    ''' False, so FormClosed sets Cancel and nothing chosen here is saved.
    ''' </summary>
    Private Sub CheckGroovedValue()
        With cPanel(0)
            Dim bConflict As Boolean
            'Check to see if Painted Grooved Can be change to Standard or Wood
            If .AttachTopper = True Or .AttachCanopy = True Then
                If .TopCap = mPanelInfo.GroovedTopCap Or optTopCap_PaintedGrooved.Checked = True Then
                    'If wish to change Grooved top cap to new selected top cap, then 
                    'warn user for possible remove of attached toppers/canopy.
                    bConflict = True
                ElseIf .TopCap = mPanelInfo.NoneTopCap Or optTopCap_None.Checked = True Then
                    bConflict = True
                End If
            End If
            If bConflict Then
                MsgBox("This Panel Type has Attached Toppers / Canopy." & vbCr & vbCr & "To change Painted Grooved Top Cap to another top cap, remove the  Attached Toppers / Canopy  first.", MsgBoxStyle.Information)
                Me.Close()
            End If
        End With


    End Sub
    ''' <summary>
    ''' CheckedChanged fires both when Standard becomes checked and when it loses the check to
    ''' another top cap, so every top cap change refills the power lists. Any top cap other than
    ''' Standard is passed on as WoodTopCap. Only the GlassPanel branch of LoadBaseRacewayPower
    ''' reads that argument; the Monolithic branch reads the Grooved radio directly.
    ''' </summary>
    Private Sub optTopCap_Standard_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optTopCap_Standard.CheckedChanged
        If optTopCap_Standard.Checked Then
            LoadBaseRacewayPower(cPanel(0).Type, mPanelInfo.StandardTopCap)
        Else
            LoadBaseRacewayPower(cPanel(0).Type, mPanelInfo.WoodTopCap)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the cover text in step with availability: disabling blanks it, and enabling seeds the
    ''' default strCover entry. LoadBaseRacewayPower enables the combo before writing the stored
    ''' cover text, so the stored value replaces this default.
    ''' </summary>
    Private Sub cboNoBaseRacewayCove_EnabledChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboNoBaseRacewayCove.EnabledChanged
        If Not cboNoBaseRacewayCove.Enabled Then
            cboNoBaseRacewayCove.Text = ""
        Else
            cboNoBaseRacewayCove.Text = mPanelInfo.strCover
        End If
    End Sub

    ''' <summary>
    ''' Only the three NRC power entries (3-circuit, 4-circuit 2+2 and 3+1) make the cover list
    ''' usable. Any other choice disables it, which through EnabledChanged also blanks its text, so
    ''' NoBaseRacewayCover later returns None.
    ''' </summary>
    Private Sub cboBaseRacewayPower_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboBaseRacewayPower.SelectedIndexChanged
        If cboBaseRacewayPower.Text = mPanelInfo.strCircuit3NRC Or cboBaseRacewayPower.Text = mPanelInfo.strCircuit4_2plus2NRC Or cboBaseRacewayPower.Text = mPanelInfo.strCircuit4_3plus1NRC Then
            cboNoBaseRacewayCove.Enabled = True
        Else
            cboNoBaseRacewayCove.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Cancel comes solely from ok here. Closing by the title bar, by the Cancel button, or by the
    ''' conflict close in CheckGroovedValue therefore all report a cancel.
    ''' </summary>
    Private Sub frmOptions_Panel_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Cancel = Not ok
    End Sub
	
    ''' <summary>
    ''' Rebuilds both combo lists for a panel type, then preselects entries from the panel's stored
    ''' Base_PowerType and Base_RacewayCover rather than from what is currently shown. Super gets 16
    ''' power entries and 11 covers. Monolithic gets the same 11 covers with 16 power entries, or 12
    ''' when Painted Grooved is checked, which drops the 4-circuit NYC and NYAP entries. GlassPanel
    ''' gets 16 power entries and 5 covers only when topCap equals WoodTopCap; otherwise it gets 13
    ''' entries with no NRC ones and an empty cover list. Any other type ends with both lists empty.
    ''' </summary>
    Private Sub LoadBaseRacewayPower(ByVal pnlType As cHWPanel.PanelTypes, Optional ByVal topCap As String = "S")
        ' Clearing first keeps repeated calls from the top cap handler from piling up duplicate
        ' entries.
        cboBaseRacewayPower.Items.Clear()
        cboNoBaseRacewayCove.Items.Clear()
        Select Case pnlType
            Case cHWPanel.PanelTypes.PT_Super
                With cboBaseRacewayPower.Items
                    .Add(mPanelInfo.strCircuit3)
                    .Add(mPanelInfo.strCircuit3NYC)
                    .Add(mPanelInfo.strCircuit3NYAP)
                    .Add(mPanelInfo.strCircuit3NRC)
                    .Add(mPanelInfo.strCircuit4_2plus2)
                    .Add(mPanelInfo.strCircuit4_2plus2NYC)
                    .Add(mPanelInfo.strCircuit4_2plus2NYAP)
                    .Add(mPanelInfo.strCircuit4_2plus2NRC)
                    .Add(mPanelInfo.strCircuit4_3plus1)
                    .Add(mPanelInfo.strCircuit4_3plus1NYC)
                    .Add(mPanelInfo.strCircuit4_3plus1NYAP)
                    .Add(mPanelInfo.strCircuit4_3plus1NRC)
                    .Add(mPanelInfo.strNoPower)
                    .Add(mPanelInfo.strNoPowerNYPA)
                    .Add(mPanelInfo.strHardwire)
                    .Add(mPanelInfo.strOPenBase)
                End With

                With cboNoBaseRacewayCove.Items
                    .Add(mPanelInfo.strCover)
                    .Add(mPanelInfo.strNoPowerAccess)
                    .Add(mPanelInfo.strPowerIn)
                    .Add(mPanelInfo.strPowerOut)
                    .Add(mPanelInfo.strPowerTwo)
                    .Add(mPanelInfo.strGangIn)
                    .Add(mPanelInfo.strGangOut)
                    .Add(mPanelInfo.strGangTwo)
                    .Add(mPanelInfo.strInfoIn)
                    .Add(mPanelInfo.strInfoOut)
                    .Add(mPanelInfo.strInfoTwo)
                End With

            Case cHWPanel.PanelTypes.PT_Monolithic
                With cboBaseRacewayPower.Items
                    ' For Monolithic panels the list follows the Grooved radio, not the topCap
                    ' argument.
                    If optTopCap_PaintedGrooved.Checked = True Then
                        .Add(mPanelInfo.strCircuit3)
                        .Add(mPanelInfo.strCircuit3NYC)
                        .Add(mPanelInfo.strCircuit3NYAP)
                        .Add(mPanelInfo.strCircuit3NRC)
                        .Add(mPanelInfo.strCircuit4_2plus2)
                        .Add(mPanelInfo.strCircuit4_2plus2NRC)
                        .Add(mPanelInfo.strCircuit4_3plus1)
                        .Add(mPanelInfo.strCircuit4_3plus1NRC)
                        .Add(mPanelInfo.strNoPower)
                        .Add(mPanelInfo.strNoPowerNYPA)
                        .Add(mPanelInfo.strHardwire)
                        .Add(mPanelInfo.strOPenBase)
                    Else
                        .Add(mPanelInfo.strCircuit3)
                        .Add(mPanelInfo.strCircuit3NYC)
                        .Add(mPanelInfo.strCircuit3NYAP)
                        .Add(mPanelInfo.strCircuit3NRC)
                        .Add(mPanelInfo.strCircuit4_2plus2)
                        .Add(mPanelInfo.strCircuit4_2plus2NYC)
                        .Add(mPanelInfo.strCircuit4_2plus2NYAP)
                        .Add(mPanelInfo.strCircuit4_2plus2NRC)
                        .Add(mPanelInfo.strCircuit4_3plus1)
                        .Add(mPanelInfo.strCircuit4_3plus1NYC)
                        .Add(mPanelInfo.strCircuit4_3plus1NYAP)
                        .Add(mPanelInfo.strCircuit4_3plus1NRC)
                        .Add(mPanelInfo.strNoPower)
                        .Add(mPanelInfo.strNoPowerNYPA)
                        .Add(mPanelInfo.strHardwire)
                        .Add(mPanelInfo.strOPenBase)
                    End If
                End With
                With cboNoBaseRacewayCove.Items
                    .Add(mPanelInfo.strCover)
                    .Add(mPanelInfo.strNoPowerAccess)
                    .Add(mPanelInfo.strPowerIn)
                    .Add(mPanelInfo.strPowerOut)
                    .Add(mPanelInfo.strPowerTwo)
                    .Add(mPanelInfo.strGangIn)
                    .Add(mPanelInfo.strGangOut)
                    .Add(mPanelInfo.strGangTwo)
                    .Add(mPanelInfo.strInfoIn)
                    .Add(mPanelInfo.strInfoOut)
                    .Add(mPanelInfo.strInfoTwo)
                End With
            Case cHWPanel.PanelTypes.PT_GlassPanel
                ' Glass panels offer NRC power and a cover list only under the wood top cap.
                If topCap = mPanelInfo.WoodTopCap Then
                    With cboBaseRacewayPower.Items
                        .Add(mPanelInfo.strCircuit3)
                        .Add(mPanelInfo.strCircuit3NYC)
                        .Add(mPanelInfo.strCircuit3NYAP)
                        .Add(mPanelInfo.strCircuit3NRC)
                        .Add(mPanelInfo.strCircuit4_2plus2)
                        .Add(mPanelInfo.strCircuit4_2plus2NYC)
                        .Add(mPanelInfo.strCircuit4_2plus2NYAP)
                        .Add(mPanelInfo.strCircuit4_2plus2NRC)
                        .Add(mPanelInfo.strCircuit4_3plus1)
                        .Add(mPanelInfo.strCircuit4_3plus1NYC)
                        .Add(mPanelInfo.strCircuit4_3plus1NYAP)
                        .Add(mPanelInfo.strCircuit4_3plus1NRC)
                        .Add(mPanelInfo.strNoPower)
                        .Add(mPanelInfo.strNoPowerNYPA)
                        .Add(mPanelInfo.strHardwire)
                        .Add(mPanelInfo.strOPenBase)
                    End With
                    With cboNoBaseRacewayCove.Items
                        .Add(mPanelInfo.strCover)
                        .Add(mPanelInfo.strNoPowerAccess)
                        .Add(mPanelInfo.strPowerIn)
                        .Add(mPanelInfo.strPowerOut)
                        .Add(mPanelInfo.strPowerTwo)
                    End With
                Else
                    ' This list has no NRC entries, so choosing from it can never enable the cover
                    ' combo.
                    With cboBaseRacewayPower.Items
                        .Add(mPanelInfo.strCircuit3)
                        .Add(mPanelInfo.strCircuit3NYC)
                        .Add(mPanelInfo.strCircuit3NYAP)
                        .Add(mPanelInfo.strCircuit4_2plus2)
                        .Add(mPanelInfo.strCircuit4_2plus2NYC)
                        .Add(mPanelInfo.strCircuit4_2plus2NYAP)
                        .Add(mPanelInfo.strCircuit4_3plus1)
                        .Add(mPanelInfo.strCircuit4_3plus1NYC)
                        .Add(mPanelInfo.strCircuit4_3plus1NYAP)
                        .Add(mPanelInfo.strNoPower)
                        .Add(mPanelInfo.strNoPowerNYPA)
                        .Add(mPanelInfo.strHardwire)
                        .Add(mPanelInfo.strOPenBase)
                    End With
                End If

        End Select

        ' Preselection is keyed on the stored power type. The two 4-circuit NRC cases jump with
        ' GoTo into the 3-circuit NRC case body, so all three NRC types share one block. Likewise
        ' the four 4-circuit NYC and NYPA cases share the NYC block, while the 3-circuit NYC and
        ' NYPA types fall to Case Else.
        Select Case cPanel(0).Base_PowerType
            Case cHWPanel.PowerTypes.PW_4Circuit22NRC
                GoTo NRC_PowerOptions
            Case cHWPanel.PowerTypes.PW_4Circuit31NRC
                GoTo NRC_PowerOptions
            Case cHWPanel.PowerTypes.PW_3CirCuitNRC
NRC_PowerOptions:
                Select Case cPanel(0).Type
                    Case cHWPanel.PanelTypes.PT_Super, cHWPanel.PanelTypes.PT_Monolithic
                        ' Enabling before setting the texts lets EnabledChanged seed strCover
                        ' first, so the stored cover written afterwards is what remains.
                        cboNoBaseRacewayCove.Enabled = True
                        cboBaseRacewayPower.Text = ConverBaseRacewayPower_Str(cPanel(0).Base_PowerType)
                        cboNoBaseRacewayCove.Text = ConvertNoRacewayCover_NRC_Str(cPanel(0).Base_RacewayCover)
                    Case cHWPanel.PanelTypes.PT_GlassPanel
                        cboNoBaseRacewayCove.Enabled = True
                        ' Glass panels have NRC entries only with the wood top cap. Here the cover
                        ' text is built from the None value rather than from the stored cover.
                        If optTopCap_Wood.Checked = True Then
                            cboBaseRacewayPower.Text = ConverBaseRacewayPower_Str(cPanel(0).Base_PowerType)
                            cboNoBaseRacewayCove.Text = ConvertNoRacewayCover_NRC_Str(cHWPanel.NoRaceWayCover.None)
                        Else
                            ' Without wood the glass list has no NRC entries, so the stored NRC
                            ' type cannot be shown and the PW_None text is used instead.
                            cboNoBaseRacewayCove.Enabled = False
                            cboBaseRacewayPower.Text = ConverBaseRacewayPower_Str(cHWPanel.PowerTypes.PW_None)
                        End If
                    ' Other types, such as a door, have an empty power list, so power falls back
                    ' to the PW_None text with the cover disabled.
                    Case Else
                        cboNoBaseRacewayCove.Enabled = False
                        cboBaseRacewayPower.Text = ConverBaseRacewayPower_Str(cHWPanel.PowerTypes.PW_None)
                End Select
            Case cHWPanel.PowerTypes.PW_4Circuit22NYC
                GoTo NYC_PowerOptions
            Case cHWPanel.PowerTypes.PW_4Circuit22NYPA
                GoTo NYC_PowerOptions
            Case cHWPanel.PowerTypes.PW_4Circuit31NYC
                GoTo NYC_PowerOptions
            Case cHWPanel.PowerTypes.PW_4Circuit31NYPA
NYC_PowerOptions:
                Select Case cPanel(0).Type
                    Case cHWPanel.PanelTypes.PT_Monolithic
                        ' The grooved Monolithic list lacks the 4-circuit NYC and NYAP entries, so
                        ' the display falls back to the 3-circuit NYC text, which that list does
                        ' contain.
                        If optTopCap_PaintedGrooved.Checked = True Then
                            cboBaseRacewayPower.Text = ConverBaseRacewayPower_Str(cHWPanel.PowerTypes.PW_3CircuitNYC)
                        Else
                            cboBaseRacewayPower.Text = ConverBaseRacewayPower_Str(cPanel(0).Base_PowerType)
                        End If
                    Case Else
                        cboBaseRacewayPower.Text = ConverBaseRacewayPower_Str(cPanel(0).Base_PowerType)
                End Select
            Case Else
                ' All remaining stored types, including PW_None and the 3-circuit NYC and NYPA
                ' types, are shown as stored.
                cboBaseRacewayPower.Text = ConverBaseRacewayPower_Str(cPanel(0).Base_PowerType)
        End Select
    End Sub

    ''' <summary>
    ''' Mirrors the stored TopCap in the radios first. A TopCap matching none of the four constants
    ''' leaves all four unchecked, which cmdOK would then save as NoneTopCap.
    ''' </summary>
    Private Sub frmOptions_Panel_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Select Case cPanel(0).TopCap
            Case mPanelInfo.StandardTopCap
                optTopCap_Standard.Checked = True
            Case mPanelInfo.WoodTopCap
                optTopCap_Wood.Checked = True
            Case mPanelInfo.GroovedTopCap
                optTopCap_PaintedGrooved.Checked = True
            Case mPanelInfo.NoneTopCap
                optTopCap_None.Checked = True
        End Select
        With cPanel(0)
            ' Glass and door panels cannot use Grooved or None. Disabling those radios fires their
            ' shared EnabledChanged handler, which moves a stored Grooved or None check over to
            ' Standard.
            If .Type = cHWPanel.PanelTypes.PT_GlassPanel Then
                optTopCap_PaintedGrooved.Enabled = False
                optTopCap_None.Enabled = False
                pnlPower.Visible = True
            ElseIf .Type = cHWPanel.PanelTypes.PT_Door Then
                fraDoorSwing.Visible = True
                fraDoorHardware.Visible = True
                fraSurface.Visible = True
                pnlPower.Visible = False
                optTopCap_PaintedGrooved.Enabled = False
                optTopCap_None.Enabled = False

                ' Any surface other than L shows as Wood, any swing other than R as Left, and any
                ' handle other than A as Knob.
                If .DoorSurface = cHWPanel.DoorPanelSurface.L Then
                    optLaminate.Checked = True
                Else
                    optWood.Checked = True
                End If

                If .DoorSwing = cHWPanel.DoorPanelSwing.R Then
                    optRightSwing.Checked = True
                Else
                    optLeftSwing.Checked = True
                End If

                If .DoorHandle = cHWPanel.DoorPanelHandle.A Then
                    optLever.Checked = True
                Else
                    optKnob.Checked = True
                End If

            Else
                optTopCap_PaintedGrooved.Enabled = True
                optTopCap_None.Enabled = True
                pnlPower.Visible = True
            End If
            ' This last call uses the stored TopCap and replaces the lists built by CheckedChanged
            ' while the radios were set above. For a door it leaves both lists empty, matching the
            ' hidden power panel.
            LoadBaseRacewayPower(.Type, .TopCap)
        End With

    End Sub

    ''' <summary>
    ''' Click is raised by user clicks, not by the programmatic checks in Load. When
    ''' DetectOffModalarPads returns True the change is refused, and the radio goes back to Grooved
    ''' or None if the stored TopCap is the literal G or N. A stored Standard or Wood top cap leaves
    ''' the clicked button checked.
    ''' </summary>
    Private Sub optTopCap_Standard_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optTopCap_Standard.Click
        If DetectOffModalarPads() Then
            MsgBox("Off Modular Pad is detected." & vbCr & "If you wish to change the Top Cap Option, remove Off Modular Pad from the panel first.", MsgBoxStyle.Information)
            If cPanel(0).TopCap = "G" Then
                optTopCap_PaintedGrooved.Checked = True
            ElseIf cPanel(0).TopCap = "N" Then
                optTopCap_None.Checked = True
            End If
        Else
            CheckGroovedValue()
        End If
    End Sub
    ''' <summary>
    ''' Same rule as the Standard click; only the message icon differs.
    ''' </summary>
    Private Sub optTopCap_Wood_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optTopCap_Wood.Click
        If DetectOffModalarPads() Then
            MsgBox("Off Modular Pad is detected." & vbCr & "If you wish to change the Top Cap Option, remove Off Modular Pad from the panel first.", MsgBoxStyle.Exclamation)
            If cPanel(0).TopCap = "G" Then
                optTopCap_PaintedGrooved.Checked = True
            ElseIf cPanel(0).TopCap = "N" Then
                optTopCap_None.Checked = True
            End If
        Else
            CheckGroovedValue()
        End If
    End Sub
    ''' <summary>
    ''' The only place choices are written back to the panel. TopCap becomes NoneTopCap when no top
    ''' cap radio is checked.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        If optTopCap_Standard.Checked Then
            cPanel(0).TopCap = mPanelInfo.StandardTopCap
        ElseIf optTopCap_Wood.Checked Then
            cPanel(0).TopCap = mPanelInfo.WoodTopCap
        ElseIf optTopCap_PaintedGrooved.Checked Then
            cPanel(0).TopCap = mPanelInfo.GroovedTopCap
        Else
            cPanel(0).TopCap = mPanelInfo.NoneTopCap
        End If

        With cPanel(0)
            If .Type = cHWPanel.PanelTypes.PT_Door Then
                'Option Handle
                If optRightSwing.Checked And optKnob.Checked Then
                    .DoorSwing = cHWPanel.DoorPanelSwing.R
                    .DoorHandle = cHWPanel.DoorPanelHandle.K
                ElseIf optRightSwing.Checked And optKnob.Checked = False Then
                    .DoorSwing = cHWPanel.DoorPanelSwing.R
                    .DoorHandle = cHWPanel.DoorPanelHandle.A
                ElseIf optLeftSwing.Checked And optKnob.Checked Then
                    .DoorSwing = cHWPanel.DoorPanelSwing.L
                    .DoorHandle = cHWPanel.DoorPanelHandle.K
                ElseIf optLeftSwing.Checked And optKnob.Checked = False Then
                    .DoorSwing = cHWPanel.DoorPanelSwing.L
                    .DoorHandle = cHWPanel.DoorPanelHandle.A
                End If
                'option surface
                If optLaminate.Checked Then
                    .DoorSurface = cHWPanel.DoorPanelSurface.L
                ElseIf optWood.Checked Then
                    .DoorSurface = cHWPanel.DoorPanelSurface.W
                End If
            ' Glass and every other non-door type store the power and cover read back through
            ' PowerOptions and NoBaseRacewayCover, so a disabled cover combo saves None.
            ElseIf .Type = cHWPanel.PanelTypes.PT_GlassPanel Then
                .Base_PowerType = PowerOptions()
                .Base_RacewayCover = NoBaseRacewayCover()
            Else
                .Base_PowerType = PowerOptions()
                .Base_RacewayCover = NoBaseRacewayCover()
            End If
        End With
        ' ShowOptionWindow is a shared flag, written only when OK is pressed.
        If chkDisplayWindow.Checked Then
            ShowOptionWindow = True
        Else
            ShowOptionWindow = False
        End If
        ' ok has to be True before Close so that FormClosed computes Cancel as False.
        ok = True
        Me.Close()
    End Sub
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ok = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' Handles both the Grooved and None radios. A radio that becomes disabled while checked is
    ''' unchecked and Standard is checked instead, so a top cap the user can no longer pick is not
    ''' left selected. Checking Standard also raises its CheckedChanged, which refills the power
    ''' lists.
    ''' </summary>
    Private Sub optTopCap_PaintedGrooved_EnabledChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optTopCap_PaintedGrooved.EnabledChanged, optTopCap_None.EnabledChanged
        'Prevent forcing to focus in on object when this window is close
        'by messagebox from Load event. The window must load and be closed
        'as result from Loading event.
        With CType(eventSender, RadioButton)
            If .Enabled = False Then
                If .Checked = True Then
                    .Checked = False
                    optTopCap_Standard.Checked = True
                End If
            End If
        End With
    End Sub

End Class
