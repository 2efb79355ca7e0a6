''' <summary>
''' Edits the glass mounting option, insert thickness and trim of the one cPanel entry chosen by the
''' index given to the constructor. Load copies that panel's stored values into the option buttons,
''' and FormClosed writes the checked buttons back only when the dialog result is OK, which cmdOK
''' sets.
''' </summary>
Public Class frmMountingOptions

    Private panelIndex As Integer

    Private Sub frmMountingOptions_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Any other result, such as closing through cmdCancel, exits before any panel field
        ' changes.
        If Me.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub


        If optD.Checked = True Then
            cPanel(panelIndex).pGlassMountingOption = cHCPanel.GlassTopperMountingOptions.D
        ElseIf optS.Checked = True Then
            cPanel(panelIndex).pGlassMountingOption = cHCPanel.GlassTopperMountingOptions.S
        ElseIf optV.Checked = True Then
            cPanel(panelIndex).pGlassMountingOption = cHCPanel.GlassTopperMountingOptions.V
        Else
            ' With no mounting button checked, S is stored, the same button Load shows for N.
            cPanel(panelIndex).pGlassMountingOption = cHCPanel.GlassTopperMountingOptions.S
        End If

        If optInsert2.Checked = True Then
            cPanel(panelIndex).InsertThickness = "2"
        Else
            ' Thickness is kept as text, so any state but optInsert2 checked stores "4".
            cPanel(panelIndex).InsertThickness = "4"
        End If

        If optAluminumTrim.Checked = True Then
            cPanel(panelIndex).PanelTrim = "A"
        Else
            ' Any state but aluminum checked stores "H".
            cPanel(panelIndex).PanelTrim = "H"
        End If


    End Sub

    Private Sub frmMountingOptions_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Glass topper panels cannot pick the 2 thickness button.
        If cPanel(panelIndex).Type = cHCPanel.PanelTypes.PT_GlassTopper Then
            optInsert2.Enabled = False
        Else
            optInsert2.Enabled = True
        End If

        ' For other panel types the buttons keep their designer defaults, yet OK still writes
        ' those defaults back.
        If cPanel(panelIndex).Type = cHCPanel.PanelTypes.PT_GlassTopper Or cPanel(panelIndex).Type = cHCPanel.PanelTypes.PT_FramelessGlass Then
            Select Case cPanel(panelIndex).pGlassMountingOption
                Case cHCPanel.GlassTopperMountingOptions.D
                    optD.Checked = True
                Case cHCPanel.GlassTopperMountingOptions.S
                    optS.Checked = True
                Case cHCPanel.GlassTopperMountingOptions.V
                    optV.Checked = True
                ' N has no button of its own, so it is shown as S.
                Case cHCPanel.GlassTopperMountingOptions.N
                    optS.Checked = True
            End Select

            If cPanel(panelIndex).InsertThickness = "4" Then
                optInsert4.Checked = True
            Else
                optInsert2.Checked = True
            End If


            If cPanel(panelIndex).PanelTrim = "A" Then
                optAluminumTrim.Checked = True
            Else
                optSteelTrim.Checked = True
            End If

        End If


    End Sub

    ''' <summary>
    ''' Load reads cPanel at this index, so it must be valid there before the form is shown.
    ''' </summary>
    Public Sub New(index As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        panelIndex = index
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' Only OK marks the result that lets FormClosed write the checked options back to the panel;
        ' Close leaves the panel as it was.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
