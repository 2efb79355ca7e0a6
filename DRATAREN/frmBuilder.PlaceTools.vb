' Finishes placing storage tops, stanchion kits and hutch shelves on the room panel. Each
' placement copies its position and neighbour flags from the base unit beneath it. It then records
' the piece in the shared arrays (cBase, cStanchionKit, cHutchShelf, cStorageTop), so bases and
' the pieces stacked on them can find each other through index fields. Each placement then updates
' counts, TotalHeight, part numbers, the property window, resize handles and the optional top
' view, and ends by clearing the status bar. The *OptionsIncomplete routines reset one piece's
' option data to a single placeholder row and show the incomplete icon. The mouse handlers read
' the array index from the last character of the sender's name and use it to highlight part-number
' labels, set tooltips and copy hover or selection state to the top view.
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "User Defined Consts"

#End Region

#Region "User Defined Varialbes"

#End Region

#Region "Storage Top Place Tool"
#Region "Stanchion Kit and Hutchshelf Place Tool"

#Region "Stanchion Kit Place Tool follow mouse"

    ''' <summary>
    ''' Commits the stanchion kit in slot index after a drop. It positions the kit against its first
    ''' base (level 1) or the kit below it (higher levels). It then registers the kit in every base
    ''' it spans, updates flags and counters, and refreshes the related UI.
    ''' </summary>
    Private Sub PlaceStanchionKits(ByVal index As Integer)
        Dim i, j, n As Integer
        Dim thisStanchionKit As StanchionKit
        Dim tmp As Integer

        ' The local is a second reference to the array element, so every assignment through it
        ' changes the kit held in cStanchionKit.
        thisStanchionKit = cStanchionKit(index)

        ' A negative FirstBaseIndex means the kit was not dropped on a base, so the kit is cleared
        ' and no counters or base links are touched.
        If thisStanchionKit.FirstBaseIndex < 0 Then
            ClearStanchionKits(index)
            Exit Sub
        End If

        thisStanchionKit.Parent = pnlRoom
        thisStanchionKit.Left = cBase(thisStanchionKit.FirstBaseIndex).Left
        thisStanchionKit.Index = index
        ' Uses the same divide-by-5 scale as the TotalHeight updates below to turn the pixel width
        ' into the value ConvertStorageWidth_Str_BW expects.
        thisStanchionKit.kitWidth = ConvertStorageWidth_Str_BW(thisStanchionKit.Width / 5)

        ' tmp is the kit this one stacks on; it is read only for levels above 1.
        tmp = thisStanchionKit.firstStanchionkitIndex

        ' A level-1 kit leaves room for a storage top plus a 1-pixel gap above the base. For
        ' example, base Top 400, StorageTopHeight 10 and kit Height 100 give Top = 400 - 10 - 1 -
        ' 100 = 289. A Level of 0 or less is normalised to 1.
        If thisStanchionKit.Level <= 1 Then
            thisStanchionKit.Top = cBase(thisStanchionKit.FirstBaseIndex).Top - _
               StorageTopHeight - 1 - cStanchionKit(index).Height
            thisStanchionKit.Level = 1
        Else
            ' Upper kits sit one HutchShelfHeight above the kit below, leaving exactly the gap
            ' PlaceHutchShelfOnStanchionKit fills. The lower kit is linked upward through
            ' nextStanchionKitIndex. If tmp is negative, Top keeps whatever value it had.
            If tmp >= 0 Then
                thisStanchionKit.Top = cStanchionKit(tmp).Top - thisStanchionKit.Height - HutchShelfHeight
                cStanchionKit(tmp).nextStanchionKitIndex = index
            End If
        End If

        thisStanchionKit.StorageLocation = cBase(thisStanchionKit.FirstBaseIndex).StorageLocation

        ' The count is incremented before it is used as the slot, so StanchionKitsIndex slot 0
        ' stays unused and the first kit on a base goes into slot 1.
        cBase(thisStanchionKit.FirstBaseIndex).baseStanchionKitsCount += 1
        cBase(thisStanchionKit.FirstBaseIndex).hasStanchionKit = True
        i = cBase(thisStanchionKit.FirstBaseIndex).baseStanchionKitsCount
        cBase(thisStanchionKit.FirstBaseIndex).StanchionKitsIndex(i) = thisStanchionKit.Index

        thisStanchionKit.spanBaseIndex(0) = thisStanchionKit.FirstBaseIndex
        ' Span is the number of extra bases the kit covers beyond the first. Each covered base
        ' gets the same count, flag and index bookkeeping as the first one.
        If thisStanchionKit.Span > 0 Then
            If AppPlanningModel = cStorage.PlanningModel.InLine Then
                ' On the front side the covered bases follow at higher array indexes, so
                ' spanBaseIndex(j) is simply FirstBaseIndex + j.
                If workingOnSide = cStorage.StorageSide.Front Then
                    For j = 1 To thisStanchionKit.Span
                        cBase(thisStanchionKit.FirstBaseIndex + j).baseStanchionKitsCount += 1
                        i = cBase(thisStanchionKit.FirstBaseIndex + j).baseStanchionKitsCount

                        cBase(thisStanchionKit.FirstBaseIndex + j).hasStanchionKit = True
                        cBase(thisStanchionKit.FirstBaseIndex + j).StanchionKitsIndex(i) = thisStanchionKit.Index
                        thisStanchionKit.spanBaseIndex(j) = thisStanchionKit.FirstBaseIndex + j
                    Next j
                Else
                    ' On the other side the covered bases lie at lower indexes, and spanBaseIndex
                    ' is filled in ascending base order, ending with the first base. For example,
                    ' FirstBaseIndex 5 and Span 2 give j=2 storing base 3 in slot 0, j=1 storing
                    ' base 4 in slot 1, and then slot 2 = 5. This overwrites the slot-0 value set
                    ' above.
                    For j = thisStanchionKit.Span To 1 Step -1
                        cBase(thisStanchionKit.FirstBaseIndex - j).baseStanchionKitsCount += 1
                        i = cBase(thisStanchionKit.FirstBaseIndex - j).baseStanchionKitsCount

                        cBase(thisStanchionKit.FirstBaseIndex - j).hasStanchionKit = True
                        cBase(thisStanchionKit.FirstBaseIndex - j).StanchionKitsIndex(i) = thisStanchionKit.Index
                        thisStanchionKit.spanBaseIndex(thisStanchionKit.Span - j) = thisStanchionKit.FirstBaseIndex - j
                    Next j
                    thisStanchionKit.spanBaseIndex(thisStanchionKit.Span) = thisStanchionKit.FirstBaseIndex
                End If
            Else
                ' In the other planning models, covered bases are found by following the NextIndex
                ' chain from the first base instead of by array position. This happens only when
                ' the kit is on the location currently being worked on.
                If thisStanchionKit.StorageLocation = workingOnLocation Then
                    n = -1
                    If thisStanchionKit.Span > 0 Then
                        n = cBase(thisStanchionKit.FirstBaseIndex).NextIndex
                    End If
                    For j = 1 To thisStanchionKit.Span
                        If n > 0 Then
                            cBase(n).baseStanchionKitsCount += 1
                            i = cBase(n).baseStanchionKitsCount
                            cBase(n).hasStanchionKit = True
                            cBase(n).StanchionKitsIndex(i) = thisStanchionKit.Index
                            thisStanchionKit.spanBaseIndex(j) = n

                            ' The chain is advanced only while more spanned bases remain, so n is
                            ' never moved past the last base the kit covers.
                            If j < thisStanchionKit.Span Then
                                n = cBase(n).NextIndex
                            End If
                        End If
                    Next j
                End If
            End If
        End If

        thisStanchionKit.IsLastCase = cBase(thisStanchionKit.FirstBaseIndex).IsLastCase
        thisStanchionKit.BeforeShort = cBase(thisStanchionKit.FirstBaseIndex).BeforeShort
        thisStanchionKit.BeforeTall = cBase(thisStanchionKit.FirstBaseIndex).BeforeTall
        ' The kit's height, in the same divide-by-5 units, is added only to the first base's
        ' running height; the spanned bases are not changed.
        cBase(thisStanchionKit.FirstBaseIndex).TotalHeight += CInt(thisStanchionKit.Height / 5)
        thisStanchionKit.Placeable = cStorage.PlaceMent.Default_Place
        thisStanchionKit.FacingFront = cBase(thisStanchionKit.FirstBaseIndex).FacingFront
        thisStanchionKit.Placed = True
        'check neighbor
        For i = 0 To 30
            If i <> currentStanchionIndex Then
                With cStanchionKit(currentStanchionIndex)
                    If .Placed Then
                        If .Right = cBase(baseCount - 1).Right Then
                            .inTheMeddle = False
                        ElseIf cStanchionKit(i).Placed Then
                            If .Right = cStanchionKit(i).Left Then
                                If .Top <> cStanchionKit(i).Top Then
                                    .inTheMeddle = False
                                Else
                                    .inTheMeddle = True
                                End If
                            End If
                        End If
                    End If
                End With
            End If
        Next

        ' The part number is assigned only after span, level and neighbour flags have been filled
        ' in.
        thisStanchionKit.Partnumber = StanchionKitsPartnumber(index)
        thisStanchionKit.StorageLocation = cBase(thisStanchionKit.FirstBaseIndex).StorageLocation

        thisStanchionKit.Invalidate()
        thisStanchionKit.Refresh()
        thisStanchionKit.BringToFront()
        thisStanchionKit.Visible = True

        '''show stanchion kit in the top view
        If boolShowTopView Then
            cBaseTopView(thisStanchionKit.FirstBaseIndex).hasStanchionKit = True
            cBaseTopView(thisStanchionKit.FirstBaseIndex).Refresh()
        End If

        SetStanchionKitPartnumberLocation(index, True)
        ' stanchionKitCount grows only on this success path; the early exit for an unplaced kit
        ' leaves it unchanged.
        stanchionKitCount += 1

        ShowPropertyWindow(stanchionKitPropertyText, -1, currentStanchionIndex, -1, False)
        ShowResizeHandles(cStanchionKit(index), "StanchionKit")
        setTotalHeightLabel(thisStanchionKit.FirstBaseIndex)

        typeChanged = True
        pnlRoom.Refresh()
        ' Only the local reference is released; the kit itself remains in cStanchionKit(index).
        thisStanchionKit = Nothing
        If boolShowTopView Then ShowTopView()

        ClearStatusText()
    End Sub

    ''' <summary>
    ''' Places hutch shelf i directly on top of the stanchion kit it refers to. The shelf takes the
    ''' kit's left edge, width and level, and the kit is linked back to the shelf through
    ''' hasHutchShelf and HutchShelfIndex.
    ''' </summary>
    Private Sub PlaceHutchShelfOnStanchionKit(ByVal i As Integer)
        With cHutchShelf(i)
            .Parent = pnlRoom
            .Left = cStanchionKit(.StanchionKitIndex).Left
            .HutchWidth = cStanchionKit(.StanchionKitIndex).kitWidth
            .Index = i
            .Placed = True

            ' The shelf bottom meets the kit top: kit Top 289 and shelf Height 12 give Top 277.
            ' This fills the HutchShelfHeight gap that PlaceStanchionKits leaves below any
            ' upper-level kit.
            .Top = cStanchionKit(.StanchionKitIndex).Top - .Height
            HutchShelfCount += 1

            .IsLastCase = cStanchionKit(.StanchionKitIndex).IsLastCase
            ' Unlike stanchion kits and storage tops, a hutch shelf does not copy the short/tall
            ' neighbour flags; they are always False.
            .BeforeShort = False
            .BeforeTall = False

            .Level = cStanchionKit(.StanchionKitIndex).Level
            cStanchionKit(.StanchionKitIndex).hasHutchShelf = True
            cStanchionKit(.StanchionKitIndex).HutchShelfIndex = .Index

            .Placeable = cStorage.PlaceMent.Default_Place

            ' The constant HutchShelfHeight, not the control's own Height, is added to the shelf's
            ' first base total.
            cBase(.FirstBaseIndex).TotalHeight += HutchShelfHeight / 5

            ''use Code from StanchionKitsPartnumber() Function 
            .Partnumber = HutchShelfPartnumber(i)


            .BringToFront()
            .Visible = True
            .Invalidate()
            .Refresh()

            ' The stanchion kit property text and currentStanchionIndex are reused, so the
            ' property window shows the current stanchion kit rather than the shelf.
            ShowPropertyWindow(stanchionKitPropertyText, -1, currentStanchionIndex, -1, False)
            SetHutchShelfPartnumberLocation(i, True)
            typeChanged = True
            setTotalHeightLabel(.FirstBaseIndex)
            pnlRoom.Refresh()
        End With

        If boolShowTopView Then ShowTopView()
        ClearStatusText()
    End Sub

#End Region

#End Region

#Region "Wall Cabinet Place Tool"

    ''' <summary>
    ''' Empties the stanchion and base-index status panes and removes the status icon; every
    ''' placement routine here calls it as its final step.
    ''' </summary>
    Private Sub ClearStatusText()
        Me.StatusStanchion.Text = ""
        Me.StatusBaseIndex.Text = ""


        Status_Text_Icon("", Nothing)
    End Sub

#End Region

#Region " PLACE STORAGE TOP ROUNTINES"

    ''' <summary>
    ''' Places storage top cIndex on its first base using the top's existing material settings.
    ''' Unlike the tagged overload, it runs without checking a drag or a drop result, and it
    ''' increments storageTopCount before positioning.
    ''' </summary>
    Private Sub PlaceStorageTopOnBase(ByVal cIndex As Integer)
        Dim i As Integer
        With cStorageTop(cIndex)
            .Parent = pnlRoom
            storageTopCount += 1
            .Index = cIndex
            .Placed = True
            .StorageLocation = cBase(.FirstBaseIndex).StorageLocation
            .Left = cBase(.FirstBaseIndex).Left
            ' The top sits 1 pixel above its base: base Top 400 and top Height 10 give Top = 400 -
            ' 10 - 1 = 389.
            .Top = cBase(.FirstBaseIndex).Top - cStorageTop(cIndex).Height - 1
            .IsLastCase = cBase(.FirstBaseIndex).IsLastCase
            .BeforeShort = cBase(.FirstBaseIndex).BeforeShort
            .BeforeTall = cBase(.FirstBaseIndex).BeforeTall
            .AfterTall = cBase(.FirstBaseIndex).AfterTall

            ' Recomputes inTheMeddle for every placed top in the 10 slots, not just the new one. A
            ' top whose right edge meets the last base's right edge is not in the middle.
            ' Otherwise a placed next slot decides it: a different Top gives False, the same Top
            ' gives True. Each placed top is repainted with its new flag.
            For i = 0 To 9
                With cStorageTop(i)
                    If .Placed Then
                        If .Right = cBase(baseCount - 1).Right Then
                            .inTheMeddle = False
                        ElseIf cStorageTop(i + 1).Placed And i < 9 Then
                            If .Top <> cStorageTop(i + 1).Top Then
                                .inTheMeddle = False
                            Else
                                .inTheMeddle = True
                            End If
                        End If
                        .Refresh()
                    End If
                End With
            Next
            ' Here the top's actual Height, scaled by 5, is added to the base total; the tagged
            ' overload adds StorageTopHeight instead.
            cBase(.FirstBaseIndex).TotalHeight += .Height / 5
            .Placeable = cStorage.PlaceMent.Default_Place

            .Partnumber = StorageTopPartnumber(cIndex)

            .Invalidate()
            .Refresh()


            ' A storage top always covers exactly one base, so Span is 0 and the only span entry
            ' is the first base.
            .Span = 0
            .spanBaseIndex(0) = .FirstBaseIndex


            .BringToFront()
            .Visible = True
            ' Catalog data is loaded only while the catalog view is active.
            If boolCatalogView Then CatalogReader(cIndex, .Partnumber, False, True, False, False, False, False, False, False, False)

            SetPicOptionImage(-1, cIndex, -1, -1, -1, -1, -1)

            ShowPropertyWindow(lowerStoragePropetyText, currentBaseIndex, -1, -1, False)

            ShowResizeHandles(cStorageTop(cIndex), "Top")

        End With

        typeChanged = True


        ' The With block only wraps the call that positions the top's part-number label.
        With lblTopPartnumber(cIndex)
            setStorageTopPartnumberLocation(cIndex, True)
        End With

        NewBaseUnit = False
        ClearStatusText()

    End Sub
    ''' <summary>
    ''' Drop handler for a storage top dragged from the tool palette. It acts only while m_Drag is
    ''' set and clears the flag first. It then either places the top, with its options decoded from
    ''' tag, or clears it when Ok_Place is False.
    ''' </summary>
    Private Sub PlaceStorageTopOnBase(ByVal cIndex As Integer, ByVal tag As String)
        Dim i As Integer
        If m_Drag Then
            m_Drag = False
            If Ok_Place Then
                With cStorageTop(cIndex)
                    .Parent = pnlRoom
                    ' The top's width is taken from the base it lands on.
                    .TopWidth = cBase(.FirstBaseIndex).BUWidth
                    ' The tag is read letter by letter. W or L gives Wood or Laminate material, J
                    ' or K gives Steel or Wood edgeband, and S or G gives Standard or Green core;
                    ' for example "LKG" is Laminate, Wood edgeband, Green core. Any other tag
                    ' leaves the previous options in place.
                    Select Case tag
                        Case "WJS"
                            .Material = BaseUnitTop.StorageTopMaterial.Wood
                            .Edgeband = BaseUnitTop.EdgebandOptions.Steel
                            .Core = BaseUnitTop.CoreOptions.Standard
                        Case "WJG"
                            .Material = BaseUnitTop.StorageTopMaterial.Wood
                            .Edgeband = BaseUnitTop.EdgebandOptions.Steel
                            .Core = BaseUnitTop.CoreOptions.Green
                        Case "WKS"
                            .Material = BaseUnitTop.StorageTopMaterial.Wood
                            .Edgeband = BaseUnitTop.EdgebandOptions.Wood
                            .Core = BaseUnitTop.CoreOptions.Standard
                        Case "WKG"
                            .Material = BaseUnitTop.StorageTopMaterial.Wood
                            .Edgeband = BaseUnitTop.EdgebandOptions.Wood
                            .Core = BaseUnitTop.CoreOptions.Green
                        Case "LJS"
                            .Material = BaseUnitTop.StorageTopMaterial.Laminate
                            .Edgeband = BaseUnitTop.EdgebandOptions.Steel
                            .Core = BaseUnitTop.CoreOptions.Standard
                        Case "LJG"
                            .Material = BaseUnitTop.StorageTopMaterial.Laminate
                            .Edgeband = BaseUnitTop.EdgebandOptions.Steel
                            .Core = BaseUnitTop.CoreOptions.Green
                        Case "LKS"
                            .Material = BaseUnitTop.StorageTopMaterial.Laminate
                            .Edgeband = BaseUnitTop.EdgebandOptions.Wood
                            .Core = BaseUnitTop.CoreOptions.Standard
                        Case "LKG"
                            .Material = BaseUnitTop.StorageTopMaterial.Laminate
                            .Edgeband = BaseUnitTop.EdgebandOptions.Wood
                            .Core = BaseUnitTop.CoreOptions.Green
                    End Select

                    .Index = cIndex
                    .Placed = True
                    .StorageLocation = cBase(.FirstBaseIndex).StorageLocation
                    .Left = cBase(.FirstBaseIndex).Left
                    .Top = cBase(.FirstBaseIndex).Top - cStorageTop(cIndex).Height - 1
                    .IsLastCase = cBase(.FirstBaseIndex).IsLastCase
                    .BeforeShort = cBase(.FirstBaseIndex).BeforeShort
                    .BeforeTall = cBase(.FirstBaseIndex).BeforeTall
                    .AfterTall = cBase(.FirstBaseIndex).AfterTall
                    ' The constant StorageTopHeight, scaled by 5, is added to the base's running
                    ' height before the neighbour scan.
                    cBase(.FirstBaseIndex).TotalHeight += StorageTopHeight / 5
                    ' Same neighbour scan as the untagged overload: inTheMeddle is recomputed for
                    ' every placed top from the last base's right edge and the next slot's Top.
                    For i = 0 To 9
                        With cStorageTop(i)
                            If .Placed Then
                                If .Right = cBase(baseCount - 1).Right Then
                                    .inTheMeddle = False
                                ElseIf cStorageTop(i + 1).Placed And i < 9 Then
                                    If .Top <> cStorageTop(i + 1).Top Then
                                        .inTheMeddle = False
                                    Else
                                        .inTheMeddle = True
                                    End If
                                End If
                                .Refresh()
                            End If
                        End With
                    Next
                    .Placeable = cStorage.PlaceMent.Default_Place
                    .Partnumber = StorageTopPartnumber(cIndex)
                    .Invalidate()
                    .Refresh()
                    ' Links the base back to this top so base-side code can find it through
                    ' StorageTopIndex.
                    cBase(cStorageTop(cIndex).FirstBaseIndex).hasStorageTop = True
                    cBase(cStorageTop(cIndex).FirstBaseIndex).StorageTopIndex = cIndex

                    .Span = 0
                    .spanBaseIndex(0) = .FirstBaseIndex

                    .BringToFront()
                    .Visible = True
                    If boolCatalogView Then CatalogReader(cIndex, .Partnumber, False, True, False, False, False, False, False, False, False)

                    SetPicOptionImage(-1, cIndex, -1, -1, -1, -1, -1)

                    ' storageTopCount grows only when the drop succeeds.
                    storageTopCount += 1

                    ShowPropertyWindow(lowerStoragePropetyText, currentBaseIndex, -1, -1, False)
                    ShowResizeHandles(cStorageTop(cIndex), "Top")
                    setTotalHeightLabel(.FirstBaseIndex)

                End With

                With lblTopPartnumber(cIndex)
                    setStorageTopPartnumberLocation(cIndex, True)
                End With
                NewBaseUnit = False
            Else
                ' A failed drop removes the dragged top instead of placing it.
                ClearStorageTop(cIndex)
            End If
            pnlRoom.Refresh()
        End If

        ' These two lines run whether or not a drag was active.
        typeChanged = True
        ClearStatusText()

    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Resets the storage top's option data to one placeholder entry. The counters become 1, every
    ''' option array is redimensioned to hold index 1, that entry reads "??" / INCOMPLETE OPTIONS,
    ''' and Complete is False. The picture box then shows the incomplete image. Any earlier option
    ''' data is discarded by the ReDim.
    ''' </summary>
    Private Sub BaseTopOptionsIncomplete(ByVal Index As Integer)
        Dim c As BaseUnitTop
        With cStorageTop(Index)

            ' c refers to the same object as the With target; all changes go through c.
            c = CType(cStorageTop(Index), BaseUnitTop)

            c.ON_Counter = 1
            c.GTable_Counter = 1

            c.sifData.PD = "Base Unit,Top"
            ReDim c.ON_Level(1)
            ReDim c.sifData.ONs(1, 1)
            ReDim c.sifData.ODs(1, 1)
            ReDim c.sifData.OGs(1, 1)
            ReDim c.sifData.OLs(1, 1)

            c.ON_Level(1) = 1
            c.sifData.OGs(1, 1) = ""
            c.sifData.ONs(1, 1) = "??"
            c.sifData.ODs(1, 1) = "INCOMPLETE OPTIONS"
            c.Complete = False
            c.sifData.OLs(1, 1) = ""

            picOptionBaseTop(Index).Image = My.Resources.Incomplete
        End With
    End Sub
    ''' <summary>
    ''' Same placeholder reset as for storage tops. The PD text also includes the kit's
    ''' configuration, converted by ConvertStanchion_Kit_Str.
    ''' </summary>
    Private Sub StanchionKitOptionsIncomplete(ByVal Index As Integer)
        Dim c As StanchionKit  'stanchion kit
        With cStanchionKit(Index)
            c = CType(cStanchionKit(Index), StanchionKit)

            c.ON_Counter = 1
            c.GTable_Counter = 1

            c.sifData.PD = "Stanchion," & ConvertStanchion_Kit_Str(.Configuration)
            ReDim c.ON_Level(1)
            ReDim c.sifData.ONs(1, 1)
            ReDim c.sifData.ODs(1, 1)
            ReDim c.sifData.OGs(1, 1)
            ReDim c.sifData.OLs(1, 1)

            c.ON_Level(1) = 1
            c.sifData.OGs(1, 1) = ""
            c.sifData.ONs(1, 1) = "??"
            c.sifData.ODs(1, 1) = "INCOMPLETE OPTIONS"
            c.Complete = False
            c.sifData.OLs(1, 1) = ""

            picOptionStanchionKit(Index).Image = My.Resources.Incomplete
        End With
    End Sub
    ''' <summary>
    ''' Same placeholder reset for hutch shelf Index, with a fixed "Hutch shelf" PD text.
    ''' </summary>
    Private Sub HutchshelfOptionsIncomplete(ByVal Index As Integer)
        Dim c As HutchShelf
        With cHutchShelf(Index)
            c = CType(cHutchShelf(Index), HutchShelf)

            c.ON_Counter = 1
            c.GTable_Counter = 1

            c.sifData.PD = "Hutch shelf"
            ReDim c.ON_Level(1)
            ReDim c.sifData.ONs(1, 1)
            ReDim c.sifData.ODs(1, 1)
            ReDim c.sifData.OGs(1, 1)
            ReDim c.sifData.OLs(1, 1)

            c.ON_Level(1) = 1
            c.sifData.OGs(1, 1) = ""
            c.sifData.ONs(1, 1) = "??"
            c.sifData.ODs(1, 1) = "INCOMPLETE OPTIONS"
            c.Complete = False
            c.sifData.OLs(1, 1) = ""

            picOptionHutchshelf(Index).Image = My.Resources.Incomplete
        End With

    End Sub
    ''' <summary>
    ''' Same placeholder reset for overhead Index, with a fixed "Overhead" PD text.
    ''' </summary>
    Private Sub OverheadOptionsIncomplete(ByVal Index As Integer)
        Dim c As Overhead
        With cOverhead(Index)
            c = CType(cOverhead(Index), Overhead)
            c.ON_Counter = 1
            c.GTable_Counter = 1

            c.sifData.PD = "Overhead"
            ReDim c.ON_Level(1)
            ReDim c.sifData.ONs(1, 1)
            ReDim c.sifData.ODs(1, 1)
            ReDim c.sifData.OGs(1, 1)
            ReDim c.sifData.OLs(1, 1)

            c.ON_Level(1) = 1
            c.sifData.OGs(1, 1) = ""
            c.sifData.ONs(1, 1) = "??"
            c.sifData.ODs(1, 1) = "INCOMPLETE OPTIONS"
            c.Complete = False
            c.sifData.OLs(1, 1) = ""


            picOptionOverhead(Index).Image = My.Resources.Incomplete
        End With
    End Sub
    ''' <summary>
    ''' Resets accessory shelf 1 of base Index. It uses the base's AccessoryShelf1_ fields, so the
    ''' base's own option data is not touched.
    ''' </summary>
    Private Sub AccessoryShelf1OptionsIncomplete(ByVal Index As Integer)
        Dim c As BaseUnit
        With cBase(Index)
            c = CType(cBase(Index), BaseUnit)
            c.AccessoryShelf1_ON_Counter = 1
            c.AccessoryShelf1_GTable_Counter = 1
            c.AccessoryShelf1_sifData.PD = "Shelf"
            ReDim c.AccessoryShelf1_ON_Level(1)
            ReDim c.AccessoryShelf1_sifData.ONs(1, 1)
            ReDim c.AccessoryShelf1_sifData.ODs(1, 1)
            ReDim c.AccessoryShelf1_sifData.OGs(1, 1)
            ReDim c.AccessoryShelf1_sifData.OLs(1, 1)
            c.AccessoryShelf1_ON_Level(1) = 1
            c.AccessoryShelf1_sifData.OGs(1, 1) = ""
            c.AccessoryShelf1_sifData.ONs(1, 1) = "??"
            c.AccessoryShelf1_sifData.ODs(1, 1) = "INCOMPLETE OPTIONS"
            c.AccessoryShelf1_Complete = False
            c.AccessoryShelf1_sifData.OLs(1, 1) = ""
            picOptAccessoryShelf1(Index).Image = My.Resources.Incomplete
        End With
    End Sub
    ''' <summary>
    ''' Same reset for accessory shelf 2 of base Index, using the AccessoryShelf2_ fields.
    ''' </summary>
    Private Sub AccessoryShelf2OptionsIncomplete(ByVal Index As Integer)
        Dim c As BaseUnit
        With cBase(Index)
            c = CType(cBase(Index), BaseUnit)
            c.AccessoryShelf2_ON_Counter = 1
            c.AccessoryShelf2_GTable_Counter = 1
            c.AccessoryShelf2_sifData.PD = "Shelf"
            ReDim c.AccessoryShelf2_ON_Level(1)
            ReDim c.AccessoryShelf2_sifData.ONs(1, 1)
            ReDim c.AccessoryShelf2_sifData.ODs(1, 1)
            ReDim c.AccessoryShelf2_sifData.OGs(1, 1)
            ReDim c.AccessoryShelf2_sifData.OLs(1, 1)
            c.AccessoryShelf2_ON_Level(1) = 1
            c.AccessoryShelf2_sifData.OGs(1, 1) = ""
            c.AccessoryShelf2_sifData.ONs(1, 1) = "??"
            c.AccessoryShelf2_sifData.ODs(1, 1) = "INCOMPLETE OPTIONS"
            c.AccessoryShelf2_Complete = False
            c.AccessoryShelf2_sifData.OLs(1, 1) = ""
            picOptAccessoryShelf2(Index).Image = My.Resources.Incomplete
        End With
    End Sub

    ''' <summary>
    ''' The array index is the last character of the sender's name; for example, a name ending in 3
    ''' highlights lblTopPartnumber(3).
    ''' </summary>
    Private Sub cBaseTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim s As String = CType(sender, Control).Name.ToString
        Dim i As Integer = CInt(s.Substring(s.Length - 1, 1))

        lblTopPartnumber(i).BackColor = Color.Cyan

    End Sub
    ''' <summary>
    ''' Restores the label to the same light background colour that cBase_MouseLeave uses.
    ''' </summary>
    Private Sub cStorageTop_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim s As String = CType(sender, Control).Name.ToString
        Dim i As Integer = CInt(s.Substring(s.Length - 1, 1))
        lblTopPartnumber(i).BackColor = Color.FromArgb(234, 241, 250)
    End Sub
    ''' <summary>
    ''' The tooltip pairs a fixed 18'' depth with the width of the base at the same index.
    ''' </summary>
    Private Sub cBaseTop_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim s As String = CType(sender, Control).Name.ToString
        Dim i As Integer = CInt(s.Substring(s.Length - 1, 1))
        SetToolTips(sender, "Storage Top 18'' D x " & cBase(i).StrBUWidth & "'' W", "", ToolTipIcon.None)
    End Sub
    ''' <summary>
    ''' Highlights the base's part-number label and copies the base's MouseOnCase to its top-view
    ''' twin, but only when the top view is shown and that twin is visible.
    ''' </summary>
    Private Sub cBase_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim s As String = CType(sender, Control).Name.ToString
        Dim i As Integer = CInt(s.Substring(s.Length - 1, 1))

        lblBasePartNumber(i).BackColor = Color.Cyan


        If boolShowTopView AndAlso cBaseTopView(i).Visible Then
            cBaseTopView(i).MouseOnCase = cBase(i).MouseOnCase
            cBaseTopView(i).Refresh()
        End If

    End Sub
    ''' <summary>
    ''' The tooltip combines the converted base height, the width string and the configuration text,
    ''' which depends on the door height.
    ''' </summary>
    Private Sub cBase_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim s As String = CType(sender, Control).Name.ToString
        Dim i As Integer = CInt(s.Substring(s.Length - 1, 1))

        SetToolTips(sender, ConvertBaseunitHeight_BH_str(cBase(i).BUHeight) & "'' H x " & _
                    cBase(i).StrBUWidth & "'' W, " & _
                    BaseUnitText(cBase(i).BaseUnitConfigurationType, True, cBase(i).DoorHeight), "", ToolTipIcon.None)
    End Sub
    ''' <summary>
    ''' Undoes cBase_MouseMove: it restores the label colour and copies MouseOnCase to the top view
    ''' again.
    ''' </summary>
    Private Sub cBase_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim s As String = CType(sender, Control).Name.ToString
        Dim i As Integer = CInt(s.Substring(s.Length - 1, 1))

        lblBasePartNumber(i).BackColor = Color.FromArgb(234, 241, 250)

        If boolShowTopView AndAlso cBaseTopView(i).Visible Then
            cBaseTopView(i).MouseOnCase = cBase(i).MouseOnCase
            cBaseTopView(i).Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Uses currentBaseIndex rather than the sender to copy the selection state to the top view.
    ''' </summary>
    Private Sub cBase_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        If boolShowTopView AndAlso cBaseTopView(currentBaseIndex).Visible Then
            cBaseTopView(currentBaseIndex).SelectCase = cBase(currentBaseIndex).SelectCase
            cBaseTopView(currentBaseIndex).Refresh()
        End If

    End Sub
    ''' <summary>
    ''' When the mouse is released over a base, lblBar_Visible is called with False for the current
    ''' base; the overhead and stanchion handlers below do the same for their current items.
    ''' </summary>
    Private Sub cBase_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        lblBar_Visible(False, cBase(currentBaseIndex))
    End Sub
    Private Sub cOverhead_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        lblBar_Visible(False, cOverhead(currentOverheadIndex))
    End Sub
    Private Sub cstanchionKit_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        lblBar_Visible(False, cStanchionKit(currentStanchionIndex))
    End Sub

End Class
