''' <summary>
''' Represents a filler panel as a base-unit control whose on-screen height equals its gap depth.
''' Its part number is rebuilt from the gap and the current BUHeight whenever either one is set. The
''' constructor loads a single placeholder option and marks the panel incomplete, so it paints red
''' until Complete is set. Mouse events set the selection and hover flags, send a left click to
''' CatalogReader, and fill the tooltip from the option arrays.
''' </summary>
Public Class FillerPanel
    Inherits DRATAREN.BaseUnit

    ''' <summary>
    ''' Each value is used directly as the control height in pixels, e.g. Gap28 makes the panel 14
    ''' high.
    ''' </summary>
    Enum FillerPanelDepth
        Gap15 = 8
        Gap28 = 14
        Gap51 = 26
    End Enum
    Public PanelHeight As cStorage.BaseUnitHeight = BaseUnitHeight.One_High
    Private _gap As FillerPanelDepth
    Private _buHeight As cStorage.BaseUnitHeight

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        With Me
            ' Gap builds the part number from BUHeight as it is at that moment, and BUHeight,
            ' assigned after it here, builds it again.
            .Placed = False
            .Gap = FillerPanelDepth.Gap15
            .BUWidth = StorageWidth.BW_0
            .BUHeight = BaseUnitHeight.One_High
            .BackColor = Color.Black
            .AutoSize = False
            .AutoSizeMode = Windows.Forms.AutoSizeMode.GrowOnly
            .AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
            ' The option tables use one group with one level at index 1, and index 0 is left
            ' unused. The "??" entry is a placeholder, and together with Complete = False it keeps
            ' the panel painted red until real options arrive.
            .ON_Counter = 1
            .GTable_Counter = 1
            .sifData.PD = "Filler Panel"
            ReDim .ON_Level(1)
            ReDim .sifData.ONs(1, 1)
            ReDim .sifData.ODs(1, 1)
            ReDim .sifData.OGs(1, 1)
            ReDim .sifData.OLs(1, 1)
            .ON_Level(1) = 1
            .sifData.OGs(1, 1) = ""
            .sifData.ONs(1, 1) = "??"
            .sifData.ODs(1, 1) = "INCOMPLETE OPTIONS"
            .Complete = False
            .sifData.OLs(1, 1) = ""
        End With
    End Sub

    ''' <summary>
    ''' Builds "QAFF-00" + the height code from BUHeight + "-" + a depth code, e.g. "QAFF-00" + code
    ''' + "-BL" for Gap28. The depth code falls back to "AL" for any value outside the three gaps.
    ''' </summary>
    Public Function SetPartnumber(ByVal Gp As FillerPanelDepth) As String
        Dim cabinet = "00" + ConvertBaseunitHeight_BH_str(BUHeight) + "-"
        Dim Panel As String = "QAFF-"
        Dim depth As String = "AL"
        Select Case Gp
            Case FillerPanelDepth.Gap15
                depth = "AL"
            Case FillerPanelDepth.Gap28
                depth = "BL"
            Case FillerPanelDepth.Gap51
                depth = "CL"
        End Select
        SetPartnumber = Panel + cabinet + depth
    End Function
    Property Gap() As FillerPanelDepth
        Get
            Return _gap
        End Get
        Set(ByVal value As FillerPanelDepth)
            ' _gap must be stored before SetPartnumber and Height use it. The part number is built
            ' with whatever BUHeight holds at this moment.
            _gap = value
            Partnumber = SetPartnumber(_gap)
            Height = value
            Refresh()
        End Set
    End Property
    ''' <summary>
    ''' This setter resizes to the gap and rebuilds the part number for the new height.
    ''' </summary>
    Property BUHeight() As cStorage.BaseUnitHeight
        Get
            Return _buHeight
        End Get
        Set(ByVal value As cStorage.BaseUnitHeight)
            ' Re-applying Height from Gap keeps the panel sized to its gap even though only the
            ' height code changed.
            _buHeight = value
            Partnumber = SetPartnumber(_gap)
            Me.Height = Gap
            Refresh()
        End Set
    End Property

    Private Sub FillerPanel_LostFocus(sender As Object, e As System.EventArgs) Handles Me.LostFocus
        MouseOnCase = False
        SelectCase = False

    End Sub

    ''' <summary>
    ''' Only a left click selects the panel and sends its Index and Partnumber to CatalogReader. Any
    ''' button clears the tooltip text.
    ''' </summary>
    Private Sub FillerPanel_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            SelectCase = True
            Call CatalogReader(Me.Index, Partnumber, False, False, False, False, False, True, False, False, True)
            Refresh()
        End If
        ToolTip.SetToolTip(Me, "")
    End Sub

    Private Sub FillerPanel_MouseLeave(sender As Object, e As System.EventArgs) Handles Me.MouseLeave
        MouseOnCase = False
        SelectCase = False
    End Sub

    ''' <summary>
    ''' The tooltip walks groups 1 to GTable_Counter and, within each group, levels 1 to
    ''' ON_Level(group), adding one line per option. If there are groups but ON_Counter is 0 the
    ''' text is emptied. If GTable_Counter is 0, only the description and header are shown.
    ''' MouseOnCase is set without a repaint, so the hover colour appears on the next paint.
    ''' </summary>
    Private Sub FillerPanel_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        '*** Add tooltip
        Dim i As Integer
        Dim j As Integer
        Dim head, MySingleLine As String

        MySingleLine = cmm.OptionsOnToolTip(1, "Option", "Description")
        MySingleLine = MySingleLine & "-----------------------------------------------------"
        Dim txt As String = ""
        With Me
            txt = .sifData.PD & vbCr & vbCr
            txt = txt & MySingleLine & vbCr
            If .GTable_Counter > 0 Then
                If .ON_Counter > 0 Then
                    For i = 1 To .GTable_Counter
                        For j = 1 To .ON_Level(i)
                            txt = txt & cmm.OptionsOnToolTip(.ON_Counter, .sifData.ONs(i, j), .sifData.ODs(i, j))
                        Next
                    Next
                Else
                    txt = ""
                End If
            End If
        End With
        ToolTip.ToolTipIcon = ToolTipIcon.Info
        ToolTip.ToolTipTitle = Partnumber
        ToolTip.SetToolTip(Me, txt)
        MouseOnCase = True
    End Sub


    ''' <summary>
    ''' The panel is filled red until Complete is True, then lime. The selection overlay is drawn
    ''' first and the hover overlay last, so hover draws over selection.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim G As Graphics = e.Graphics
        If Not Complete Then
            G.FillRectangle(Brushes.Red, 0, 0, Width - 1, Height - 1)
        Else
            G.FillRectangle(Brushes.Lime, 0, 0, Width - 1, Height - 1)
        End If

        If SelectCase Then OnSelected(G)
        If MouseOnCase Then OnCase(G)

    End Sub


End Class
