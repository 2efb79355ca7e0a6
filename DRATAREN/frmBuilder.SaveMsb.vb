' Writes the current layout to a sectioned key=value text file. The file has one [Global] header
' and then two symbol sections, [Sym_1] and [Sym_2]. Each symbol section lists every placed part
' as a [Comp_TN_i] entry with a type (CT), layer (LC), insertion point (IP), symbol name (SN),
' rotation (RT) and EX value. Parts are written in this order: base units with their optional
' finished backs and accessory shelves, then storage tops, stanchion kits, hutch shelves and
' overheads. Positions, part numbers and counts come from the form's shared part arrays. The
' second pass repeats the same parts with "-3" appended to every symbol name, and is marked as the
' 3D variant.
Imports PBComm

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns True once both symbol sections are written and the writer is closed. Any exception
    ''' raised inside the Try closes the writer, shows the full exception text and returns False.
    ''' The file is opened before the Try, so a failure to create it is not handled here and reaches
    ''' the caller.
    ''' </summary>
    Private Function Save_MSB(ByVal filename As String) As Boolean
        ' FileMode.Create truncates an existing file, so a failed save can leave a partial file
        ' behind.
        Dim mfile As New System.IO.FileStream(filename, IO.FileMode.Create, IO.FileAccess.Write)
        Dim sw As New IO.StreamWriter(mfile)
        With sw
            Try
                .WriteLine("[Global]")
                ' NumSym is fixed at 2 to match the TN loop below, which always emits exactly
                ' [Sym_1] and [Sym_2]. Change both together.
                .WriteLine("NumSym=" & "2")
                .WriteLine("IF=" & mDeclare.CatalogCode)
                .WriteLine("TY=" & StorageTypeName)
                .WriteLine("MF=HAW")
                .WriteLine("SS=")
                .WriteLine("SL=-RSSSMT.PSM")

                ' Computed once, so both symbol sections report the same NumComp. The entries
                ' actually written are counted separately by i.
                Dim TotalC As Integer = TotalComponents()
                Dim yipFacingBackText As String
                Dim LayoutWidth As Integer
                Dim i As Integer
                Dim Orientation As String
                Dim kitOrientation As String
                Dim txt As String
                Dim TN As Integer
                Dim TR As Integer
                Dim bas_block_name As String
                Dim no_3 As Integer
                Dim f_2_D_3_D As String

                ' Runs before TotalWidth and before any XIP/YIP/ZIP is read below, so the
                ' positions written reflect whatever this call leaves on the parts.
                SetInsetionPoint_XY()

                LayoutWidth = TotalWidth()

                ' Block name is the total width followed by the storage type name. For example,
                ' width 120 with type name "ABC" gives "120ABC", and the second pass turns it into
                ' "120ABC-3".
                bas_block_name = LayoutWidth.ToString + StorageTypeName


                ' Pass 1 writes the plain symbol and pass 2 the "-3" variant. Everything else in
                ' both passes is identical, including positions, because only suffixes and the
                ' 2D/3D label change.
                For TN = 1 To 2
                    ''Components of Base Units, back to back line!
                    i = 0
                    If TN = 1 Then
                        Orientation = ""
                    Else
                        Orientation = "-3"
                        ' Appended inside the loop, so this only works because TN=2 is the last
                        ' pass. Another pass would add a second "-3".
                        bas_block_name = bas_block_name + "-3"
                    End If
                    ' The 2D/3D choice is derived from the suffix, not from TN. "" gives -1 and
                    ' therefore "2D", while "-3" gives 1 and therefore "3D".
                    no_3 = Orientation.LastIndexOf("3")

                    If no_3 >= 0 Then
                        f_2_D_3_D = "3D"
                    Else
                        f_2_D_3_D = "2D"
                    End If

                    .WriteLine("")
                    .WriteLine("[Sym_" & TN & "]")
                    .WriteLine("NumComp=" & TotalC)
                    ' ST takes only the first character, "2" or "3".
                    .WriteLine("ST=" & f_2_D_3_D.Substring(0, 1))
                    .WriteLine("PW=" & LayoutWidth)
                    .WriteLine("PD=")
                    ' W1 and W2 are fixed corners around the layout. With LayoutWidth 120,
                    ' W1=-200,-200 and W2=220,300.
                    .WriteLine("W1=" & -200 & "," & -200)
                    .WriteLine("W2=" & LayoutWidth + 100 & "," & 300)
                    .WriteLine("BL=" & bas_block_name)
                    .WriteLine("IP=" & "0,0,0")

                    ''Base Unit

                    Dim jjj As Integer
                    ' kArray1/kArray2 hold the precomputed x positions of each accessory shelf in
                    ' the first and second shelf groups. They are indexed from 1, so entry 0 is
                    ' never used.
                    Dim kArray1() As String
                    Dim kArray2() As String
                    Dim kk As Integer
                    Dim kkk As Integer
                    Dim shelf_1 As Integer
                    Dim shelfRTa As String


                    If baseCount > 0 Then
                        ' Z heights for shelves, indexed by the shelf's position within its group.
                        ' Index 0 is an empty placeholder so that indexes 1 to 6 line up with
                        ' shelf numbers. A shelf whose index resolves above 6 raises an exception
                        ' and ends the save through the Catch.
                        Dim iArray() As String = {"", "6.9390", "10.932", "14.82", "17.82", "20.82", "22.729"}

                        ' Unlike the other part types, base units are walked only up to
                        ' baseCount-1, so cBase must be filled contiguously from index 0.
                        For TR = 0 To baseCount - 1
                            ' Unplaced slots are skipped entirely and do not consume a component
                            ' number.
                            If cBase(TR).Placed Then
                                ' Decides the shelves' y value and the rotation shared by the base
                                ' unit, its back and its shelves. In the in-line model, facing
                                ' direction decides. In back-to-back, the side decides: the
                                ' working location keeps rotation 0 and the other side gets 180.
                                If AppPlanningModel = cStorage.PlanningModel.InLine Then
                                    If cBase(TR).FacingFront Then
                                        yipFacingBackText = YIP_facingBack
                                        shelfRTa = "0"
                                    Else
                                        ' The Double 0.0 is stored as the text "0", the same value
                                        ' the back-to-back branch assigns directly.
                                        yipFacingBackText = 0.0
                                        shelfRTa = "180"
                                    End If
                                Else
                                    ''Back to Back, by location
                                    If cBase(TR).StorageLocation = mDeclare.workingOnLocation Then
                                        yipFacingBackText = YIP_facingBack
                                        shelfRTa = "0"
                                    Else
                                        yipFacingBackText = "0"
                                        shelfRTa = "180"
                                    End If
                                End If

                                ' New String(n) {} creates n+1 elements (0..n), which is what
                                ' allows indexes 1..AccessoryShelf1 below.
                                kArray1 = New String(cBase(TR).AccessoryShelf1) {}
                                kArray2 = New String(cBase(TR).AccessoryShelf2) {}

                                ' shelf_1 is the split point between the first bay and the second.
                                ' Shelves numbered above it are placed at the alternate x and
                                ' reuse heights from iArray(1) again.
                                shelf_1 = ShelvesPerBase(TR)
                                ' First shelf group, x positions only. Facing-front units add
                                ' offsets to XIP; facing-back units subtract the same offsets,
                                ' mirroring the 180-degree rotation written later.
                                If cBase(TR).AccessoryShelf1 > 0 Then
                                    For kk = 1 To cBase(TR).AccessoryShelf1
                                        ''shelf_1
                                        If cBase(TR).FacingFront Then
                                            ''On facing front,
                                            If cBase(TR).WidthType = cStorage.StorageWidthType.SW_Double Then
                                                Select Case cBase(TR).BaseUnitConfigurationType
                                                    Case cStorage.BaseUnitConfiguration.Double_Open, _
                                                    cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open, _
                                                    cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open, _
                                                    cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenBoxLateral_Open
                                                        ' VB "/" is floating division. With XIP 100 and
                                                        ' StrBUWidth "36", the quarter point is 100+9=109
                                                        ' and the three-quarter point is 100+27=127. With
                                                        ' shelf_1=2 and four shelves, shelves 1 and 2 go to
                                                        ' 109 and shelves 3 and 4 go to 127.
                                                        If cBase(TR).AccessoryShelf1 <= shelf_1 Then
                                                            kArray1(kk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 4 'Storage Width
                                                        Else
                                                            If kk <= shelf_1 Then
                                                                kArray1(kk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 4 'Storage Width
                                                            Else
                                                                kArray1(kk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 4 * 3 'Storage Width
                                                            End If
                                                        End If

                                                    ' Any other double-width configuration places every
                                                    ' shelf in the bay named by OpenLocation: Left uses
                                                    ' the quarter point, and anything else uses three
                                                    ' quarters.
                                                    Case Else ''Single_OpenStoragewithdrawer_BoxOpen/Single_OpenStoragewithdrawer_OpenBoxLateral
                                                        If cBase(TR).OpenLocation = cStorage.OpenBoxLocation.Left Then
                                                            kArray1(kk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 4 'Storage Width
                                                        Else
                                                            kArray1(kk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 4 * 3 'Storage Width
                                                        End If
                                                End Select

                                            ElseIf cBase(TR).WidthType = cStorage.StorageWidthType.SW_Triple Then
                                                Select Case cBase(TR).BaseUnitConfigurationType
                                                    Case cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor
                                                        ' 8*4 is the midpoint. With a 36 width this is
                                                        ' XIP+18, and every shelf of these triple types is
                                                        ' centred.
                                                        kArray1(kk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 8 * 4
                                                    ' Inside the triple-width branch, Double_SlidingDoor
                                                    ' sets a position only when Sliding is Center. Any
                                                    ' other Sliding value, or a triple type not listed,
                                                    ' leaves the entry Nothing, and that shelf's IP is
                                                    ' then written with an empty x.
                                                    Case cStorage.BaseUnitConfiguration.Double_SlidingDoor
                                                        If cBase(TR).Sliding = cStorage.SlidingDoorProud.Center Then
                                                            kArray1(kk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 8 * 4
                                                        End If
                                                End Select
                                            Else '' single
                                                ' Single-width sliding doors put shelves in the
                                                ' quarter on the Left side or the three-quarter
                                                ' point otherwise. Any other single configuration
                                                ' centres them at XIP plus half the width, for
                                                ' example 100+18=118.
                                                Select Case cBase(TR).BaseUnitConfigurationType
                                                    Case cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor
                                                        If cBase(TR).Sliding = cStorage.SlidingDoorProud.Left Then
                                                            kArray1(kk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 4
                                                        Else
                                                            kArray1(kk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 4 * 3
                                                        End If
                                                    Case Else
                                                        kArray1(kk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 2
                                                End Select
                                            End If
                                        Else ''On facing back,
                                            ' Facing back mirrors each front offset about XIP.
                                            ' With XIP 100 and width 36, the quarter point becomes
                                            ' 91 instead of 109.
                                            If cBase(TR).WidthType = cStorage.StorageWidthType.SW_Double Then
                                                Select Case cBase(TR).BaseUnitConfigurationType
                                                    Case cStorage.BaseUnitConfiguration.Double_Open, _
                                                    cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open, _
                                                    cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open, _
                                                    cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenBoxLateral_Open
                                                        If cBase(TR).AccessoryShelf1 <= shelf_1 Then
                                                            kArray1(kk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 4 'Storage Width
                                                        Else
                                                            If kk <= shelf_1 Then
                                                                kArray1(kk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 4 'Storage Width
                                                            Else
                                                                kArray1(kk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 4 * 3 'Storage Width
                                                            End If
                                                        End If

                                                    Case Else 'Single_OpenStoragewithdrawer_BoxOpen/Single_OpenStoragewithdrawer_OpenBoxLateral
                                                        If cBase(TR).OpenLocation = cStorage.OpenBoxLocation.Left Then
                                                            kArray1(kk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 4  'Storage Width
                                                        Else
                                                            kArray1(kk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 4 * 3 'Storage Width
                                                        End If
                                                End Select

                                            ElseIf cBase(TR).WidthType = cStorage.StorageWidthType.SW_Triple Then
                                                Select Case cBase(TR).BaseUnitConfigurationType
                                                    Case cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor
                                                        kArray1(kk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 8 * 4
                                                    Case cStorage.BaseUnitConfiguration.Double_SlidingDoor
                                                        If cBase(TR).Sliding = cStorage.SlidingDoorProud.Center Then
                                                            kArray1(kk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 8 * 4
                                                        End If
                                                End Select
                                            Else '' single
                                                Select Case cBase(TR).BaseUnitConfigurationType
                                                    Case cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor
                                                        If cBase(TR).Sliding = cStorage.SlidingDoorProud.Left Then
                                                            kArray1(kk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 4
                                                        Else
                                                            kArray1(kk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 4 * 3
                                                        End If
                                                    Case Else
                                                        kArray1(kk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 2
                                                End Select
                                            End If
                                        End If
                                    Next
                                End If

                                ' Second shelf group. Where both groups exist, these positions sit
                                ' opposite the first group. For example, a double hinged-door unit
                                ' with OpenLocation Left gets three quarters here, and a single
                                ' sliding door with Left gets three quarters where the first group
                                ' used one quarter.
                                If cBase(TR).AccessoryShelf2 > 0 Then
                                    For kkk = 1 To cBase(TR).AccessoryShelf2
                                        ''shelf_2
                                        If cBase(TR).FacingFront Then
                                            ''On facing front, 
                                            If cBase(TR).WidthType = cStorage.StorageWidthType.SW_Double Then
                                                Select Case cBase(TR).BaseUnitConfigurationType
                                                    ' Only these double-width hinged-door types get
                                                    ' second-group positions. Other double types leave
                                                    ' kArray2 entries as Nothing.
                                                    Case cStorage.BaseUnitConfiguration.Double_HingedDoor_Open, _
                                                    cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open, _
                                                    cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open
                                                        If cBase(TR).OpenLocation = cStorage.OpenBoxLocation.Left Then
                                                            kArray2(kkk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 4 * 3 'Storage Width
                                                        Else
                                                            kArray2(kkk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 4 'Storage Width
                                                        End If
                                                End Select
                                            ElseIf cBase(TR).WidthType = cStorage.StorageWidthType.SW_Triple Then
                                                Select Case cBase(TR).BaseUnitConfigurationType
                                                    Case cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_Lateral_Open, _
                                                    cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_BoxLateral_Open, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor
                                                        ' Triple units use the outer eighths for this group.
                                                        ' With XIP 100 and width 36, the first shelf_1
                                                        ' shelves go to 104.5 and the rest to 131.5. The
                                                        ' count-versus-shelf_1 split works as in the first
                                                        ' group.
                                                        If cBase(TR).AccessoryShelf2 <= shelf_1 Then
                                                            kArray2(kkk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 8 * 1 'Storage Width
                                                        Else
                                                            If kkk <= shelf_1 Then
                                                                kArray2(kkk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 8 * 1 'Storage Width
                                                            Else
                                                                kArray2(kkk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 8 * 7 'Storage Width
                                                            End If
                                                        End If
                                                    ' Here a centred sliding door in the triple branch
                                                    ' follows the same eighth-point rule as the listed
                                                    ' triple types. Other Sliding values leave the entry
                                                    ' unset.
                                                    Case cStorage.BaseUnitConfiguration.Double_SlidingDoor
                                                        If cBase(TR).Sliding = cStorage.SlidingDoorProud.Center Then
                                                            If cBase(TR).AccessoryShelf2 <= shelf_1 Then
                                                                kArray2(kkk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 8 * 1 'Storage Width
                                                            Else
                                                                If kkk <= shelf_1 Then
                                                                    kArray2(kkk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 8 * 1 'Storage Width
                                                                Else
                                                                    kArray2(kkk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 8 * 7 'Storage Width
                                                                End If
                                                            End If
                                                        End If
                                                End Select
                                            Else '' single
                                                ' Only sliding-door types receive second-group
                                                ' positions on single-width units.
                                                Select Case cBase(TR).BaseUnitConfigurationType
                                                    Case cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor
                                                        If cBase(TR).Sliding = cStorage.SlidingDoorProud.Left Then
                                                            kArray2(kkk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 4 * 3
                                                        Else
                                                            kArray2(kkk) = cBase(TR).XIP + CInt(cBase(TR).StrBUWidth) / 4
                                                        End If
                                                End Select
                                            End If

                                        Else ''On facing back,
                                            ' Mirror of the facing-front second group: the same
                                            ' fractions subtracted from XIP. For a triple unit of
                                            ' width 36 this gives 95.5 and 68.5.
                                            If cBase(TR).WidthType = cStorage.StorageWidthType.SW_Double Then
                                                Select Case cBase(TR).BaseUnitConfigurationType
                                                    Case cStorage.BaseUnitConfiguration.Double_HingedDoor_Open, _
                                                    cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open, _
                                                    cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open
                                                        If cBase(TR).OpenLocation = cStorage.OpenBoxLocation.Left Then
                                                            kArray2(kkk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 4 * 3 'Storage Width
                                                        Else
                                                            kArray2(kkk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 4 'Storage Width
                                                        End If
                                                End Select
                                            ElseIf cBase(TR).WidthType = cStorage.StorageWidthType.SW_Triple Then
                                                Select Case cBase(TR).BaseUnitConfigurationType
                                                    Case cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_Lateral_Open, _
                                                    cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_BoxLateral_Open, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor, _
                                                    cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor
                                                        If cBase(TR).AccessoryShelf2 <= shelf_1 Then
                                                            kArray2(kkk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 8 * 1 'Storage Width
                                                        Else
                                                            If kkk <= shelf_1 Then
                                                                kArray2(kkk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 8 * 1 'Storage Width
                                                            Else
                                                                kArray2(kkk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 8 * 7 'Storage Width
                                                            End If
                                                        End If
                                                    Case cStorage.BaseUnitConfiguration.Double_SlidingDoor
                                                        If cBase(TR).Sliding = cStorage.SlidingDoorProud.Center Then
                                                            If cBase(TR).AccessoryShelf2 <= shelf_1 Then
                                                                kArray2(kkk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 8 * 1 'Storage Width
                                                            Else
                                                                If kkk <= shelf_1 Then
                                                                    kArray2(kkk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 8 * 1 'Storage Width
                                                                Else
                                                                    kArray2(kkk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 8 * 7 'Storage Width
                                                                End If
                                                            End If
                                                        End If
                                                End Select
                                            Else '' single
                                                Select Case cBase(TR).BaseUnitConfigurationType
                                                    Case cStorage.BaseUnitConfiguration.Single_SlidingDoor, cStorage.BaseUnitConfiguration.Double_SlidingDoor
                                                        If cBase(TR).Sliding = cStorage.SlidingDoorProud.Left Then
                                                            kArray2(kkk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 4 * 3
                                                        Else
                                                            kArray2(kkk) = cBase(TR).XIP - CInt(cBase(TR).StrBUWidth) / 4
                                                        End If
                                                End Select
                                            End If
                                        End If
                                    Next
                                End If

                                ' The base unit entry is written after both position tables are
                                ' filled but before its shelves, so shelves always number after
                                ' their own unit and back.
                                i = i + 1 ''base unit
                                .WriteLine("")
                                .WriteLine("[Comp_" & TN & "_" & i & "]")
                                ' TR is the unit's array index, not its component number, so CT
                                ' stays stable even when earlier slots are unplaced.
                                .WriteLine("CT=" & f_2_D_3_D & " Base Units_" & TR.ToString)
                                .WriteLine("LC=" & "Base Units_" & LayerColor(cBase(TR).FrontOption))
                                ' The base unit uses its own XIP/YIP at height 0, while its
                                ' shelves use yipFacingBackText as y and heights from iArray.
                                .WriteLine("IP=" & cBase(TR).XIP & "," & cBase(TR).YIP & "," & "0")
                                ' The "-" prefix and the pass's suffix frame every symbol name.
                                ' Part number P gives "-P" in pass 1 and "-P-3" in pass 2.
                                .WriteLine("SN=-" & cBase(TR).Partnumber & Orientation.Trim)
                                .WriteLine("RT=" & shelfRTa)
                                .WriteLine("EX=" & "0")

                                ''if has back finish
                                If cBase(TR).HasFinishedBack Then
                                    ' A finished back shares the unit's insertion point and
                                    ' rotation. Only its layer, type text and part number differ.
                                    i = i + 1 ''base unit back
                                    .WriteLine("")
                                    .WriteLine("[Comp_" & TN & "_" & i & "]")
                                    .WriteLine("CT=" & f_2_D_3_D & " Base Unit Back_" & TR.ToString)
                                    .WriteLine("LC=" & "Bae Unit BacK_" & LayerColor(cBase(TR).FinishedBack))
                                    .WriteLine("IP=" & cBase(TR).XIP & "," & cBase(TR).YIP & "," & "0")
                                    .WriteLine("SN=-" & cBase(TR).FinishedBackPartNumber & Orientation.Trim)
                                    .WriteLine("RT=" & shelfRTa)
                                    .WriteLine("EX=" & "0")
                                End If
                                ''shelf_1
                                If cBase(TR).AccessoryShelf1 > 0 Then
                                    ' Uses the x values from kArray1. The z value restarts at
                                    ' iArray(1) for shelves past shelf_1. With shelf_1=2, shelf 3
                                    ' uses iArray(1) and shelf 4 uses iArray(2).
                                    For jjj = 1 To cBase(TR).AccessoryShelf1
                                        ''shelf_1
                                        i = i + 1 ''shelf
                                        .WriteLine("")
                                        .WriteLine("[Comp_" & TN & "_" & i & "]")
                                        .WriteLine("CT=" & f_2_D_3_D & " Shelf_1")
                                        .WriteLine("LC=shelf_" & LayerColor(cBase(TR).FrontOption))

                                        If jjj <= shelf_1 Then
                                            .WriteLine("IP=" & kArray1(jjj) & "," & yipFacingBackText & "," & iArray(jjj))
                                        Else
                                            .WriteLine("IP=" & kArray1(jjj) & "," & yipFacingBackText & "," & iArray(jjj - shelf_1))
                                        End If

                                        .WriteLine("SN=-" & cBase(TR).AccessoryShelfPartNumber1 & Orientation.Trim)
                                        .WriteLine("RT=" & shelfRTa)
                                        .WriteLine("EX=" & "0")
                                    Next
                                End If

                                ''shelf_2
                                If cBase(TR).AccessoryShelf2 > 0 Then
                                    ' kkk is reused from the position pass and runs over the same
                                    ' 1..AccessoryShelf2 range, so each entry reads the x value
                                    ' computed for it above.
                                    For kkk = 1 To cBase(TR).AccessoryShelf2
                                        ''shelf_2
                                        i = i + 1 ''shelf
                                        .WriteLine("")
                                        .WriteLine("[Comp_" & TN & "_" & i & "]")
                                        .WriteLine("CT=" & f_2_D_3_D & " Shelf_2")
                                        .WriteLine("LC=shelf_" & LayerColor(cBase(TR).FrontOption))

                                        ' The second group is also split by shelf_1, not by a
                                        ' count of its own, so its heights follow the same restart
                                        ' rule as the first group.
                                        If kkk <= shelf_1 Then
                                            .WriteLine("IP=" & kArray2(kkk) & "," & yipFacingBackText & "," & iArray(kkk))
                                        Else
                                            .WriteLine("IP=" & kArray2(kkk) & "," & yipFacingBackText & "," & iArray(kkk - shelf_1))
                                        End If

                                        .WriteLine("SN=-" & cBase(TR).AccessoryShelfPartNumber2 & Orientation.Trim)
                                        .WriteLine("RT=" & shelfRTa)
                                        .WriteLine("EX=" & "0")
                                    Next
                                End If


                            End If
                        Next
                    End If

                    ''Storage Tops
                    If storageTopCount > 0 Then
                        ' Scans fixed slots 0..9 whatever storageTopCount says. The count only
                        ' decides whether to scan, so the array must hold at least 10 entries.
                        For TR = 0 To 9
                            If cStorageTop(TR).Placed Then
                                i = i + 1
                                .WriteLine("")
                                .WriteLine("[Comp_" & TN & "_" & i & "]")
                                .WriteLine("CT=" & f_2_D_3_D & " Storage Top_" & TR.ToString)
                                ' Laminate maps to one fixed layer name, and every other material
                                ' maps to the other.
                                If cStorageTop(TR).Material = BaseUnitTop.StorageTopMaterial.Laminate Then
                                    .WriteLine("LC=" & "StorageTop_L_254") ''black
                                Else
                                    .WriteLine("LC=" & "StorageTop_W_38") ''gray
                                End If

                                ' Storage tops carry their own z (ZIP), unlike base units, which
                                ' always write 0.
                                .WriteLine("IP=" & cStorageTop(TR).XIP & "," & cStorageTop(TR).YIP & "," & cStorageTop(TR).ZIP)
                                .WriteLine("SN=-" & cStorageTop(TR).Partnumber & Orientation.Trim)
                                ' Rotation is always 0 for storage tops and hutch shelves,
                                ' whatever their facing.
                                .WriteLine("RT=" & "0")
                                .WriteLine("EX=" & "0")
                            End If
                        Next

                    End If

                    ''Stanchion
                    If stanchionKitCount > 0 Then
                        ' Fixed scan of slots 0..30, so cStanchionKit must have at least 31
                        ' entries.
                        For TR = 0 To 30
                            If cStanchionKit(TR).Placed Then
                                i = i + 1
                                .WriteLine("")
                                .WriteLine("[Comp_" & TN & "_" & i & "]")
                                ' CT concatenates the 2D/3D label directly with the text and
                                ' appends the kit's Kit value after "_".
                                .WriteLine("CT=" & f_2_D_3_D & "stanchion kit" & "_" & cStanchionKit(TR).Kit)
                                .WriteLine("LC=" & "stanchion kit_S_30") ''black

                                .WriteLine("IP=" & cStanchionKit(TR).XIP & "," & cStanchionKit(TR).YIP & "," & cStanchionKit(TR).ZIP)
                                ' Symbol name is built as "-" & part number & "_", then optional
                                ' width text and "-", then the orientation tag, then the pass
                                ' suffix. For example, part P, configuration G, DualLeft gives
                                ' "-P_" & width text & "-DUAL-L" in pass 1, with "-3" added in
                                ' pass 2.
                                txt = "-" & cStanchionKit(TR).Partnumber
                                txt = txt & "_"
                                ' kitOrientation is declared outside the loops. An Orientation
                                ' value outside these three therefore keeps the tag set by the
                                ' previously written kit.
                                Select Case cStanchionKit(TR).Orientation
                                    Case StanchionKit.FunctionOption.InLine
                                        kitOrientation = "INLINE"
                                    Case StanchionKit.FunctionOption.DualLeft
                                        kitOrientation = "DUAL-L"
                                    Case StanchionKit.FunctionOption.DualRight
                                        kitOrientation = "DUAL-R"
                                End Select

                                ' Only configurations G and H include the converted kit width
                                ' ahead of the orientation tag.
                                Select Case cStanchionKit(TR).Configuration
                                    Case cStorage.StanchionKits.G, cStorage.StanchionKits.H
                                        txt = txt & mBaseUnit.ConvertStorageWidth_BW_str(cStanchionKit(TR).kitWidth) & "-" & kitOrientation
                                    Case Else
                                        txt = txt & kitOrientation
                                End Select

                                txt = txt & Orientation.Trim
                                .WriteLine("SN=" & txt)
                                ' Stanchion kits and overheads take rotation from their own
                                ' FacingFront, not from the base-unit planning-model rule.
                                If cStanchionKit(TR).FacingFront Then
                                    .WriteLine("RT=" & "0")
                                Else
                                    .WriteLine("RT=" & "180")
                                End If
                                .WriteLine("EX=" & "0")
                            End If
                        Next
                    End If

                    ''Hutch Shelf
                    If HutchShelfCount > 0 Then
                        ' Fixed scan of slots 0..30, so cHutchShelf must have at least 31 entries.
                        For TR = 0 To 30
                            If cHutchShelf(TR).Placed Then
                                i = i + 1
                                .WriteLine("")
                                .WriteLine("[Comp_" & TN & "_" & i & "]")
                                .WriteLine("CT=" & f_2_D_3_D & "Hutchshelf")

                                If cHutchShelf(TR).Material = HutchShelf.HutchshelfMaterial.Laminate Then
                                    .WriteLine("LC=" & "Hutchshelf_L_254") ''black
                                Else
                                    .WriteLine("LC=" & "Hutchshelf_W_38") ''gray
                                End If

                                .WriteLine("IP=" & cHutchShelf(TR).XIP & "," & cHutchShelf(TR).YIP & "," & cHutchShelf(TR).ZIP)
                                .WriteLine("SN=" & "-" & cHutchShelf(TR).Partnumber & Orientation.Trim)
                                .WriteLine("RT=" & "0")
                                .WriteLine("EX=" & "0")
                            End If
                        Next
                    End If

                    ''Overhead
                    If OverheadCount > 0 Then
                        ' Fixed scan of slots 0..9, so cOverhead must have at least 10 entries.
                        For TR = 0 To 9
                            If cOverhead(TR).Placed Then
                                i = i + 1
                                .WriteLine("")
                                .WriteLine("[Comp_" & TN & "_" & i & "]")
                                .WriteLine("CT=" & f_2_D_3_D & "Overhead")
                                ' The layer is the LayerColor result alone, with no name prefix,
                                ' unlike the other part types.
                                .WriteLine("LC=" & LayerColor(cOverhead(TR).CaseSurfaceMaterial))

                                ' The z written is the stored ZIP minus a fixed 27.28. For
                                ' example, ZIP 60 is written as 32.72.
                                .WriteLine("IP=" & cOverhead(TR).XIP & "," & cOverhead(TR).YIP & "," & cOverhead(TR).ZIP - 27.28)
                                .WriteLine("SN=-" & cOverhead(TR).Partnumber & Orientation.Trim)
                                If cOverhead(TR).FacingFront Then
                                    .WriteLine("RT=" & "0")
                                Else
                                    .WriteLine("RT=" & "180")
                                End If
                                .WriteLine("EX=" & "0")
                            End If
                        Next
                    End If
                Next

                ' Closing the StreamWriter also closes the underlying FileStream and flushes the
                ' buffered text to disk.
                .Close()
            Catch eee As Exception
                ' Closes the writer before the message box so the partial file is released while
                ' the user reads the error.
                .Close()
                MsgBox(eee.Message & vbCr & vbCr & eee.ToString, MsgBoxStyle.Critical, "Save msb")
                Return False
            End Try

        End With
        Return True
    End Function

End Class
