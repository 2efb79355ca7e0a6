' Handles the builder form's part-number labels and the layout steps tied to them. Hovering a
' label highlights the matching piece and, when it has options, shows a tooltip built from its
' catalog data; clicking opens the catalog view for that piece. Each label stores its piece's
' array index in Tag, and handlers use it to reach the same slot in cBase, cStorageTop, cOverhead,
' cStanchionKit or cHutchShelf. ResizeBaseToTheValidWidth picks a standard width from a pixel
' width and hands it to TheValidBaseUnitWidth to fit the unit's width type. AlignToRight moves a
' placed base together with the pieces stacked on it, and ShowBaseOptionWindow runs the options
' dialog through the form-level NewBaseUnit and Cancel flags.
Imports PBComm.PBC
Imports PBComm.PBC.stUnitDimensions
Imports C1.Win.C1Command
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    Private Sub AlignToRight(ByVal I As Integer, ByVal newRight As Integer, ByVal test As Integer)
        With cBase(I)
            If .Placed Then
                If .Left >= cBase(test).Left Then
                    If .hasStorageTop Then
                        If cStorageTop(.StorageTopIndex).Left = .Left Then
                            cStorageTop(.StorageTopIndex).Left = newRight
                            cStorageTop(.StorageTopIndex).Refresh()
                        End If
                    End If
                    If .hasStanchionKit Then
                        ' Only the last kit in StanchionKitsIndex is compared with the base's
                        ' Left; when it lines up, every kit from 1 to baseStanchionKitsCount moves
                        ' and takes its hutch shelf and overhead with it.
                        If cStanchionKit(.StanchionKitsIndex(.baseStanchionKitsCount)).Left = .Left Then
                            For J As Integer = 1 To .baseStanchionKitsCount
                                cStanchionKit(.StanchionKitsIndex(J)).Left = newRight
                                cStanchionKit(.StanchionKitsIndex(J)).Refresh()
                                If cStanchionKit(.StanchionKitsIndex(J)).hasHutchShelf Then
                                    cHutchShelf(cStanchionKit(.StanchionKitsIndex(J)).HutchShelfIndex).Left = newRight
                                    cHutchShelf(cStanchionKit(.StanchionKitsIndex(J)).HutchShelfIndex).Refresh()
                                End If
                                If cStanchionKit(.StanchionKitsIndex(J)).hasOverhead Then
                                    cOverhead(cStanchionKit(.StanchionKitsIndex(J)).overheadIndex).Left = newRight
                                    cOverhead(cStanchionKit(.StanchionKitsIndex(J)).overheadIndex).Refresh()
                                End If
                            Next
                        End If
                    End If
                    ' The base moves last because the checks above compare the attached parts with
                    ' the base's old Left; moving it first would make those comparisons fail, and
                    ' nothing attached would follow.
                    .Left = newRight
                    .Refresh()
                End If
            End If
        End With
    End Sub



    ''' <summary>
    ''' Maps a pixel width to a standard StorageWidth by range, then lets TheValidBaseUnitWidth
    ''' limit it to what base I's width type and currentType allow. stdW keeps its default of 0, so
    ''' with W at 15 the bounds are 135, 165, 195 and 225, then 270, 330 and 360. For example, 160
    ''' falls in 136 to 165 and gives BW_30, while 226 gives BW_48.
    ''' </summary>
    Private Function ResizeBaseToTheValidWidth(ByVal currentWidth As Integer, ByVal currentType As cStorage.BaseUnitConfiguration, ByVal I As Integer) As cStorage.StorageWidth
        Dim W, stdW As Integer
        Dim tmpStdW, newW As cStorage.StorageWidth
        W = 15
        ' Anything up to 135 becomes BW_24; the first two branches give the same result.
        If currentWidth <= 120 + stdW Then
            tmpStdW = cStorage.StorageWidth.BW_24
        ElseIf currentWidth > 120 + stdW And currentWidth <= 120 + stdW + W Then
            tmpStdW = cStorage.StorageWidth.BW_24
        ElseIf currentWidth > 120 + stdW + W And currentWidth <= 150 + stdW + W Then
            tmpStdW = cStorage.StorageWidth.BW_30
        ElseIf currentWidth > 150 + stdW + W And currentWidth <= 180 + stdW + W Then
            tmpStdW = cStorage.StorageWidth.BW_36
        ElseIf currentWidth > 180 + stdW + W And currentWidth <= 210 + stdW + W Then
            tmpStdW = cStorage.StorageWidth.BW_42
        ElseIf currentWidth > 210 + stdW + W And currentWidth <= 270 + stdW Then
            tmpStdW = cStorage.StorageWidth.BW_48
        ElseIf currentWidth > 270 + stdW And currentWidth <= 330 + stdW Then
            tmpStdW = cStorage.StorageWidth.BW_60
        ElseIf currentWidth > 330 + stdW And currentWidth <= 360 + stdW Then
            tmpStdW = cStorage.StorageWidth.BW_72
        End If
        ' typeChanged is a shared field of the form; it is set on every call, even when the chosen
        ' width equals the current one.
        typeChanged = True
        newW = TheValidBaseUnitWidth(currentType, tmpStdW, I)
        Return newW
    End Function

    ''' <summary>
    ''' Returns theWidth if it is in the list allowed for base I's WidthType (and, for single-width
    ''' units, for currenttype); otherwise it returns the last width of that list. For example, a
    ''' single open unit asked for BW_60 gets BW_42, while a single sliding-door unit keeps BW_60.
    ''' If WidthType matches none of the three cases, newW is returned at its default value.
    ''' </summary>
    Private Function TheValidBaseUnitWidth(ByVal currenttype As cStorage.BaseUnitConfiguration, ByVal theWidth As cStorage.StorageWidth, ByVal I As Integer) As cStorage.StorageWidth
        Dim newW As cStorage.StorageWidth
        Select Case cBase(I).WidthType
            Case cStorage.StorageWidthType.SW_Single
                Select Case currenttype
                    Case cStorage.BaseUnitConfiguration.Single_Open, cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, _
                    cStorage.BaseUnitConfiguration.Single_HingedDoor
                        Select Case theWidth
                            Case cStorage.StorageWidth.BW_24, cStorage.StorageWidth.BW_30, cStorage.StorageWidth.BW_36, cStorage.StorageWidth.BW_42
                                newW = theWidth
                            Case Else
                                newW = cStorage.StorageWidth.BW_42
                        End Select
                    Case cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor
                        Select Case theWidth
                            Case cStorage.StorageWidth.BW_24, cStorage.StorageWidth.BW_30, cStorage.StorageWidth.BW_36, _
                            cStorage.StorageWidth.BW_42, cStorage.StorageWidth.BW_48, cStorage.StorageWidth.BW_60, cStorage.StorageWidth.BW_72
                                newW = theWidth
                            Case Else
                                newW = cStorage.StorageWidth.BW_72
                        End Select
                    ' Every other single-width configuration is limited to BW_24 through BW_36,
                    ' and any other width becomes BW_36.
                    Case Else
                        Select Case theWidth
                            Case cStorage.StorageWidth.BW_24, cStorage.StorageWidth.BW_30, cStorage.StorageWidth.BW_36
                                newW = theWidth
                            Case Else
                                newW = cStorage.StorageWidth.BW_36
                        End Select
                End Select
            ' Double and triple units share the same rule: BW_48, BW_60 or BW_72 are kept, and any
            ' other width becomes BW_72.
            Case cStorage.StorageWidthType.SW_Double
                Select Case theWidth
                    Case cStorage.StorageWidth.BW_48, cStorage.StorageWidth.BW_60, cStorage.StorageWidth.BW_72
                        newW = theWidth
                    Case Else
                        newW = cStorage.StorageWidth.BW_72
                End Select
            Case cStorage.StorageWidthType.SW_Triple
                Select Case theWidth
                    Case cStorage.StorageWidth.BW_48, cStorage.StorageWidth.BW_60, cStorage.StorageWidth.BW_72
                        newW = theWidth
                    Case Else
                        newW = cStorage.StorageWidth.BW_72
                End Select
        End Select
        Return newW
    End Function

    ''' <summary>
    ''' Opens the base-unit options dialog modally and returns False when it was cancelled, True
    ''' otherwise. NewBaseUnit is set from _newType before ShowDialog, so it holds that value for
    ''' the dialog's whole run.
    ''' </summary>
    Private Function ShowBaseOptionWindow(ByVal _newType As Boolean) As Boolean
        Dim frmOptBase As New frmBaseUnitOptions()
        NewBaseUnit = _newType
        With frmOptBase
            ' The dialog's right edge lines up with the form's right edge; its top is the form's
            ' Top plus the tops of BaseUnitType3 and the command dock, plus 100.
            .Location = New Point(Me.Right - frmOptBase.Width, Me.Top + BaseUnitType3.Top + C1CommandDock1.Top + 100)
        End With
        frmOptBase.ShowDialog()
        frmOptBase.Dispose()
        ' Cancel is checked only after the dialog closes. On cancel both flags are cleared, so the
        ' next call starts with Cancel False and no new-unit state left over.
        If Cancel Then
            Cancel = False
            NewBaseUnit = False
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Any press on the room panel hides the resize handle.
    ''' </summary>
    Private Sub pnlRoom_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlRoom.MouseDown
        HideResizeHandle()
    End Sub

    ''' <summary>
    ''' Runs the same options dialog for the current storage top, with NewBaseUnit cleared first.
    ''' Afterwards the top's part number is reloaded from StorageTopPartnumber and copied into its
    ''' label, whether or not the dialog was cancelled.
    ''' </summary>
    Private Sub mnuPopupTopOptions_Click(sender As Object, e As EventArgs)
        NewBaseUnit = False
        Dim TopOP As New frmBaseUnitOptions()
        TopOP.ShowDialog()
        TopOP.Dispose()
        With cStorageTop(currentBaseTopIndex)
            .Partnumber = StorageTopPartnumber(currentBaseTopIndex)
            lblTopPartnumber(currentBaseTopIndex).Text = .Partnumber
            .Refresh()
        End With

    End Sub

    Private Sub lblPartnumber_MouseDown(sender As Object, e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            Dim I As Integer
            Dim lblCaption As String
            With DirectCast(sender, Label)
                I = .Tag
                lblCaption = .Name
            End With
            If lblCaption.Contains(basePNCaption) Then
                CatalogReader(I, lblBasePartNumber(I).Text, True, , , , , True)
                SetPicOptionImage(I)
            ElseIf lblCaption.Contains(topPNCaption) Then
                CatalogReader(I, lblTopPartnumber(I).Text, , True, , , , True)
                SetPicOptionImage(, I)
            ElseIf lblCaption.Contains(backPNCaption) Then
                CatalogReader(I, lblBackPartnumber(I).Text, , , , , , True)
                SetPicOptionImage(I)
            ElseIf lblCaption.Contains(OverheadPNCaption) Then
                CatalogReader(I, lblOverheadPartnumber(I).Text, , , , , True, True)

                SetPicOptionImage(, , , , I, , )
            ElseIf lblCaption.Contains(stanchion1PNCaption) Then
                CatalogReader(I, lblStanchionKitPartnumber(I).Text, , , True, , , True)

                SetPicOptionImage(, , I)
            ElseIf lblCaption.Contains(hutchshelf1PNCaption) Then
                CatalogReader(I, lblHutchShelfPartNumber(I).Text, , , , True, , True)
                SetPicOptionImage(, , , I)
            ElseIf lblCaption.Contains("AccessorShelf1Parnumber") Or lblCaption.Contains("AccessoryShelfQty1") Then
                CatalogReader(I, lblAccessoryShelf1Partnumber(I).Text, , , , , , True, True)
                SetPicOptionImage(, , , , , I)
            ElseIf lblCaption.Contains("AccessorShelf2Parnumber") Or lblCaption.Contains("AccessoryShelfQty2") Then
                CatalogReader(I, lblAccessoryShelf2Partnumber(I).Text, , , , , , True, , True)
                SetPicOptionImage(, , , , , , I)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hover highlight for a base label: the base is flagged with MouseOnCase and redrawn, the
    ''' label turns cyan and the status bar shows the click hint. The Tag string is converted to the
    ''' index implicitly, so a Tag that is not numeric makes this line throw.
    ''' </summary>
    Private Sub lblBasepartnumber_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        cBase(I).MouseOnCase = True
        cBase(I).Refresh()
        lblBasePartNumber(I).BackColor = Color.Cyan
        Status_Text_Icon("Click for Catalog View.")
    End Sub

    ''' <summary>
    ''' The tooltip is shown only when the base has at least one option, and the part number becomes
    ''' its title.
    ''' </summary>
    Private Sub lblBasepartnumber_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As Integer
        I = DirectCast(sender, Control).Tag.ToString
        If cBase(I).ON_Counter > 0 Then
            ShowStorageOption(I, sender, cBase(I).Partnumber)
        End If
    End Sub

    Private Sub lblAccessoryShelf2Partnumber_VisibleChanged(sender As Object, e As EventArgs)
        ' Errors on any following line are skipped and execution continues with the next one. This
        ' keeps the shelf's option picture and quantity label shown or hidden together with its
        ' part-number label.
        On Error Resume Next
        Dim I As Integer = DirectCast(sender, Label).Tag.ToString
        picOptAccessoryShelf2(I).Visible = lblAccessoryShelf2Partnumber(I).Visible
        lblAccessoryShelf2QTY(I).Visible = lblAccessoryShelf2Partnumber(I).Visible

    End Sub

    Private Sub lblAccessoryShelf2partnumber_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        cBase(I).MouseOnCase = True
        cBase(I).Refresh()
        lblAccessoryShelf2Partnumber(I).BackColor = Color.Cyan
        Status_Text_Icon("Click for Catalog View.")
    End Sub

    Private Sub lblAccessoryShelf2partnumber_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString

        If cBase(I).ON_Counter > 0 Then

            Call ShowAccessoryShelf2Option(I, sender, cBase(I).AccessoryShelfPartNumber2)
        End If

    End Sub

    ''' <summary>
    ''' Undoes the MouseMove highlight: clears MouseOnCase, redraws the base and returns the label
    ''' to its resting color.
    ''' </summary>
    Private Sub lblAccessoryshelf2Partnumber_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        cBase(I).MouseOnCase = False
        cBase(I).Refresh()
        lblAccessoryShelf2Partnumber(I).BackColor = Color.Transparent
    End Sub

    Private Sub lblAccessoryshelf2Partnumber_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        On Error Resume Next
        Dim I As Integer = DirectCast(sender, Label).Tag.ToString
        ' The option picture is shown only while the label has text; an empty part number hides
        ' it.
        If lblAccessoryShelf2Partnumber(I).Text <> "" Then
            picOptAccessoryShelf2(I).Visible = True
        Else
            picOptAccessoryShelf2(I).Visible = False
        End If
    End Sub

    Private Sub lblAccessoryShelf1Partnumber_VisibleChanged(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim I As Integer = DirectCast(sender, Label).Tag.ToString
        picOptAccessoryShelf1(I).Visible = lblAccessoryShelf1Partnumber(I).Visible
        lblAccessoryShelf1QTY(I).Visible = lblAccessoryShelf1Partnumber(I).Visible
    End Sub

    Private Sub lblAccessoryShelf1partnumber_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        cBase(I).MouseOnCase = True
        cBase(I).Refresh()
        lblAccessoryShelf1Partnumber(I).BackColor = Color.Cyan
        Status_Text_Icon("Click for Catalog View.")
    End Sub

    Private Sub lblAccessoryShelf1partnumber_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString

        ' The tooltip appears only when accessory shelf 1 has options, titled with its part
        ' number.
        If cBase(I).AccessoryShelf1_ON_Counter > 0 Then

            Call ShowAccessoryShelf1Option(I, sender, cBase(I).AccessoryShelfPartNumber1)
        End If

    End Sub

    Private Sub lblBackPartnumber1_MouseHover(sender As Object, e As EventArgs)

    End Sub

    Private Sub lblAccessoryshelf1Partnumber_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        cBase(I).MouseOnCase = False
        cBase(I).Refresh()
        lblAccessoryShelf1Partnumber(I).BackColor = Color.FromArgb(234, 241, 250)
    End Sub

    Private Sub lblAccessoryshelf1Partnumber_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        On Error Resume Next
        Dim I As Integer = DirectCast(sender, Label).Tag.ToString
        If lblAccessoryShelf1Partnumber(I).Text <> "" Then
            picOptAccessoryShelf1(I).Visible = True
        Else
            picOptAccessoryShelf1(I).Visible = False
        End If
    End Sub





    ''' <summary>
    ''' Undoes the base label highlight set in lblBasepartnumber_MouseMove.
    ''' </summary>
    Private Sub lblBasepartnumber_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        cBase(I).MouseOnCase = False
        cBase(I).Refresh()
        lblBasePartNumber(I).BackColor = Color.FromArgb(234, 241, 250)
    End Sub

    Private Sub lblBackPartnumber_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        cBase(I).MouseOnCase = True
        cBase(I).Refresh()
        lblBackPartnumber(I).BackColor = Color.Cyan
        Status_Text_Icon("Click for Catalog View.")
    End Sub

    ''' <summary>
    ''' Back labels read the base's StorageBack option data; passing hasBack as True makes
    ''' ShowStorageOption use that set.
    ''' </summary>
    Private Sub lblBackPartnumber_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        If cBase(I).StorageBack_ON_Counter > 0 Then
            Call ShowStorageOption(I, sender, cBase(I).FinishedBackPartNumber, True)
        End If
    End Sub

    Private Sub lblBackpartnumber_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        cBase(I).MouseOnCase = False
        cBase(I).Refresh()
        lblBackPartnumber(I).BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Same highlight pattern as the base labels, applied to storage top I.
    ''' </summary>
    Private Sub lblStorageTopPartnumber_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        cStorageTop(I).MouseOnCase = True
        cStorageTop(I).Refresh()
        lblTopPartnumber(I).BackColor = Color.Cyan
        Status_Text_Icon("Click for Catalog View.")
    End Sub

    Private Sub lblStorageToppartnumber_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        If cStorageTop(I).ON_Counter > 0 Then
            Call ShowStorageTopOption(I, sender, cStorageTop(I).Partnumber)
        End If

    End Sub

    Private Sub lblStorageToppartnumber_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        cStorageTop(I).MouseOnCase = False
        cStorageTop(I).Refresh()
        lblTopPartnumber(I).BackColor = Color.FromArgb(234, 241, 250)
    End Sub

    ''' <summary>
    ''' Same highlight pattern, applied to overhead I.
    ''' </summary>
    Private Sub lblOverheadPartnumber_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        cOverhead(I).MouseOnCase = True
        cOverhead(I).Refresh()
        lblOverheadPartnumber(I).BackColor = Color.Cyan
        Status_Text_Icon("Click for Catalog View.")
    End Sub

    Private Sub lblOverheadPartnumber_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        If cOverhead(I).ON_Counter > 0 Then
            Call ShowoverheadOption(I, sender, cOverhead(I).Partnumber)
        End If

    End Sub

    Private Sub lblOverheadPartnumber_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        cOverhead(I).MouseOnCase = False
        cOverhead(I).Refresh()
        lblOverheadPartnumber(I).BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Builds the tooltip text for storage top index. It starts with the product description, a
    ''' blank line, a header row and a dashed rule, then adds one row per option for each group h
    ''' from 1 to GTable_Counter and each entry i from 1 to ON_Level(h). For example, GTable_Counter
    ''' 2 with ON_Level values 3 and 1 adds four rows. The text goes into the shared Tips field, is
    ''' shown on sender with Title, and is also returned.
    ''' </summary>
    Private Function ShowStorageTopOption(ByVal index As Integer, ByVal sender As Object, Optional ByVal Title As String = "") As String
        Dim h, i As Integer
        Dim optList As String = cmm.OptionsOnToolTip(1, "Option", "Description")
        optList &= "-----------------------------------------------------"

        Tips = ""
        With cStorageTop(index)
            Tips = .sifData.PD & vbCr & vbCr
            Tips = Tips & optList & vbCr
            ' With no groups, only the description and header are kept; with groups but ON_Counter
            ' at 0, Tips is emptied before SetToolTips runs.
            If .GTable_Counter > 0 Then
                If .ON_Counter > 0 Then
                    For h = 1 To .GTable_Counter
                        For i = 1 To .ON_Level(h)
                            Tips &= cmm.OptionsOnToolTip(.ON_Counter, .sifData.ONs(h, i), .sifData.ODs(h, i))
                        Next
                    Next
                Else
                    Tips = ""
                End If
            End If
        End With

        SetToolTips(sender, Tips, Title, ToolTipIcon.Info)
        Return Tips
    End Function

    ''' <summary>
    ''' Same highlight pattern, applied to stanchion kit I.
    ''' </summary>
    Private Sub lblStanchionKitPartnumber_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        cStanchionKit(I).MouseOnCase = True
        cStanchionKit(I).Refresh()
        lblStanchionKitPartnumber(I).BackColor = Color.Cyan
        Status_Text_Icon("Click for Catalog View.")
    End Sub

    Private Sub lblStanchionKitPartnumber_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        If cStanchionKit(I).ON_Counter > 0 Then
            Call ShowStanchionkitOption(I, sender, cStanchionKit(I).Partnumber)
        End If

    End Sub

    Private Sub lblStanchionKitpartnumber_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        cStanchionKit(I).MouseOnCase = False
        cStanchionKit(I).Refresh()
        lblStanchionKitPartnumber(I).BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Uses the same tooltip layout and empty-option rules as ShowStorageTopOption, reading the
    ''' stanchion kit's option tables.
    ''' </summary>
    Private Function ShowStanchionkitOption(ByVal index As Integer, ByVal sender As Object, Optional ByVal Title As String = "") As String

        Dim h, i As Integer
        Dim optList As String = cmm.OptionsOnToolTip(1, "Option", "Description")
        optList &= "-----------------------------------------------------"

        Tips = ""
        With cStanchionKit(index)
            Tips = .sifData.PD & vbCr & vbCr
            Tips = Tips & optList & vbCr
            If .GTable_Counter > 0 Then
                If .ON_Counter > 0 Then
                    For h = 1 To .GTable_Counter
                        For i = 1 To .ON_Level(h)
                            Tips &= cmm.OptionsOnToolTip(.ON_Counter, .sifData.ONs(h, i), .sifData.ODs(h, i))
                        Next
                    Next
                Else
                    Tips = ""
                End If
            End If
        End With

        SetToolTips(sender, Tips, Title, ToolTipIcon.Info)
        Return Tips
    End Function


    ''' <summary>
    ''' Same highlight pattern, applied to hutch shelf I.
    ''' </summary>
    Private Sub lblHutchshelfPartnumber_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        cHutchShelf(I).MouseOnCase = True
        cHutchShelf(I).Refresh()
        lblHutchShelfPartNumber(I).BackColor = Color.Cyan
        Status_Text_Icon("Click for Catalog View.")
    End Sub

    Private Sub lblHutchshelfPartnumber_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        If cHutchShelf(I).ON_Counter > 0 Then
            Call ShowhutchshelfOption(I, sender, cHutchShelf(I).Partnumber)
        End If

    End Sub

    Private Sub lblHutchshelfPartnumber_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As Integer = DirectCast(sender, Control).Tag.ToString
        cHutchShelf(I).MouseOnCase = False
        cHutchShelf(I).Refresh()
        lblHutchShelfPartNumber(I).BackColor = Color.FromArgb(234, 241, 250)
    End Sub

    ''' <summary>
    ''' Uses the same tooltip layout as ShowStorageTopOption, reading the hutch shelf's option
    ''' tables.
    ''' </summary>
    Private Function ShowhutchshelfOption(ByVal index As Integer, ByVal sender As Object, Optional ByVal Title As String = "") As String
        Dim h, i As Integer
        Dim optList As String = cmm.OptionsOnToolTip(1, "Option", "Description")
        optList &= "-----------------------------------------------------"

        Tips = ""
        With cHutchShelf(index)
            Tips = .sifData.PD & vbCr & vbCr
            Tips = Tips & optList & vbCr
            If .GTable_Counter > 0 Then
                If .ON_Counter > 0 Then
                    For h = 1 To .GTable_Counter
                        For i = 1 To .ON_Level(h)
                            Tips &= cmm.OptionsOnToolTip(.ON_Counter, .sifData.ONs(h, i), .sifData.ODs(h, i))
                        Next
                    Next
                Else
                    Tips = ""
                End If
            End If
        End With

        SetToolTips(sender, Tips, Title, ToolTipIcon.Info)
        Return Tips
    End Function

    ''' <summary>
    ''' Uses the same tooltip layout as ShowStorageTopOption, reading the overhead's option tables.
    ''' </summary>
    Private Function ShowoverheadOption(ByVal index As Integer, ByVal sender As Object, Optional ByVal Title As String = "") As String
        Dim h, i As Integer
        Dim optList As String = cmm.OptionsOnToolTip(1, "Option", "Description")
        optList &= "-----------------------------------------------------"

        Tips = ""
        With cOverhead(index)
            Tips = .sifData.PD & vbCr & vbCr
            Tips = Tips & optList & vbCr
            If .GTable_Counter > 0 Then
                If .ON_Counter > 0 Then
                    For h = 1 To .GTable_Counter
                        For i = 1 To .ON_Level(h)
                            Tips &= cmm.OptionsOnToolTip(.ON_Counter, .sifData.ONs(h, i), .sifData.ODs(h, i))
                        Next
                    Next
                Else
                    Tips = ""
                End If
            End If
        End With

        SetToolTips(sender, Tips, Title, ToolTipIcon.Info)
        Return Tips
    End Function

    ''' <summary>
    ''' Uses the same tooltip layout for a base unit. hasBack switches every counter and table to
    ''' the StorageBack_ set, so the back panel's options are listed instead of the base's own.
    ''' </summary>
    Private Function ShowStorageOption(ByVal index As Integer, ByVal sender As Object, Optional ByVal Title As String = "", Optional ByVal hasBack As Boolean = False) As String
        Dim h, i As Integer

        Dim optList As String = cmm.OptionsOnToolTip(1, "Option", "Description")
        optList &= "-----------------------------------------------------"

        Tips = ""
        With cBase(index)
            ' Both branches follow the same rules: with no groups the header alone remains, and
            ' with groups but no options Tips ends up empty.
            If hasBack Then
                Tips = .StorageBack_sifData.PD & vbCr & vbCr
                Tips = Tips & optList & vbCr
                If .StorageBack_GTable_Counter > 0 Then
                    If .StorageBack_ON_Counter > 0 Then
                        For h = 1 To .StorageBack_GTable_Counter
                            For i = 1 To .StorageBack_ON_Level(h)
                                Tips &= cmm.OptionsOnToolTip(.StorageBack_ON_Counter, .StorageBack_sifData.ONs(h, i), .StorageBack_sifData.ODs(h, i))
                            Next
                        Next
                    Else
                        Tips = ""
                    End If
                End If
            Else
                Tips = .sifData.PD & vbCr & vbCr
                Tips = Tips & optList & vbCr
                If .GTable_Counter > 0 Then
                    If .ON_Counter > 0 Then
                        For h = 1 To .GTable_Counter
                            For i = 1 To .ON_Level(h)
                                Tips &= cmm.OptionsOnToolTip(.ON_Counter, .sifData.ONs(h, i), .sifData.ODs(h, i))
                            Next
                        Next
                    Else
                        Tips = ""
                    End If
                End If
            End If
        End With

        ' Title is the part number passed by the hover handlers, or empty when the caller omits
        ' it.
        SetToolTips(sender, Tips, Title, ToolTipIcon.Info)
        Return Tips
    End Function

End Class
