' Saves the builder's current project as a text file of bracketed sections holding key=value
' lines. The first section is project info, followed by base units, filler panel gaps, storage
' tops, stanchion kits, hutch shelves and overheads, and the file ends with a closing marker line.
' Before anything is written, Save_PTY decides whether an existing file may be replaced: it either
' deletes project files through the shared cmm helper, asks the user, or hands off to SaveAs. Each
' component section walks a fixed-size form array and suffixes every key with the slot index. Base
' units, stanchion kits, hutch shelves and overheads skip unplaced slots, while storage tops write
' all ten. The function returns True when a file was written or SaveAs succeeded, and False when
' nothing was saved here.
Imports System.IO
Imports PBComm.CommLib
Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form
#Region "Save Project"

    ''' <summary>
    ''' Writes the project to filePath and reports success. Exits that stop before writing reset the
    ''' cursor to default and return False. When the user declines a plain overwrite, the result of
    ''' SaveAs is returned instead and filePath itself is left unwritten.
    ''' </summary>
    Private Function Save_PTY(ByVal filePath As String) As Boolean
        ' An empty path is rejected up front with a warning box, so no file or project data is
        ' touched.
        If filePath = "" Then
            MsgBox("No file path specified to save to.", MsgBoxStyle.Exclamation, "  No Save Path Specified")
            Me.Cursor = Cursors.Default
            Return False
        Else
            ' If ReplaceExistingFile is already set, the existing project files are removed
            ' through cmm.DeleteFiles, using the storage type name and the three directory
            ' variables. This happens without checking whether filePath exists and without asking
            ' the user.
            If cmm.ReplaceExistingFile Then
                cmm.DeleteFiles(StorageTypeName, strTheProjectPath, strThe3DSym_Dir, strTheSIFFiles_Dir)
            Else
                ' The user is asked only when the target file already exists. A path that does not
                ' exist yet goes straight to writing.
                If File.Exists(filePath) Then
                    ' ReplaceExistingFile is read again after the confirmation call, so its value
                    ' at that point decides between deleting the old files and branching to
                    ' SaveAs.
                    If cmm.ConfirmFileOverwrite(StorageTypeName, sTITLE) = True Then
                        If cmm.ReplaceExistingFile Then
                            cmm.DeleteFiles(StorageTypeName, strTheProjectPath, strThe3DSym_Dir, strTheSIFFiles_Dir)
                        Else
                            ' This branch passes SaveAs's result straight back, and the rest of
                            ' this function, including the write to filePath, does not run.
                            If SaveAs() = True Then
                                Return True
                            Else
                                Return False
                            End If
                        End If
                    Else

                        ' When the user declines, typeChanged is cleared and the cursor restored.
                        ' The function returns False and the existing file stays as it was.
                        typeChanged = False
                        Me.Cursor = Cursors.Default
                        Return False
                    End If

                End If
            End If
            ' FileMode.Create truncates an existing file or creates a new one. The StreamWriter
            ' then writes with its default UTF-8 encoding.
            Dim fs As New FileStream(filePath, FileMode.Create, FileAccess.Write)
            Dim sw As New StreamWriter(fs)
            ' The header section records identity and environment values. Location and INI
            ' Location are the paths in effect at save time.
            sw.WriteLine("[PanelBuilder Info]")
            sw.WriteLine("Name=" & sTITLE)
            sw.WriteLine("Version=" & strVersion)
            sw.WriteLine("Location=" & My.Application.Info.DirectoryPath)
            sw.WriteLine("INI Location=" & strPathINI)
            sw.WriteLine("Project Type Name=" & StorageTypeName)
            sw.WriteLine("Description=" & storageTypeDescription)
            ' Attachment option and planning model are written before the side value, because the
            ' meaning of the next key depends on the model.
            sw.WriteLine("APPAttachmentOption=" & APPAttachmentOption)
            sw.WriteLine("AppPlanningModel=" & AppPlanningModel)
            ' The single "Working on side" key holds workingOnSide for the InLine model and
            ' workingOnLocation for every other model, so a reader must check AppPlanningModel to
            ' interpret it.
            If AppPlanningModel = cStorage.PlanningModel.InLine Then
                sw.WriteLine("Working on side=" & workingOnSide)
            Else
                sw.WriteLine("Working on side=" & workingOnLocation)
            End If

            ' Overall and per-side base counts and the last indexes for each side come first,
            ' before the per-unit blocks.
            sw.WriteLine("[Base Unit Info]")
            sw.WriteLine("BaseCount=" & baseCount.ToString)
            sw.WriteLine("sideOnebaseCount=" & sideOnebaseCount.ToString)
            sw.WriteLine("sideTwobaseCount=" & sideTwobaseCount.ToString)
            sw.WriteLine("sideOneLastIndex=" & StorageSideOneLastIndex.ToString)
            sw.WriteLine("sideTwoLastIndex=" & StorageSideTwoLastIndex.ToString)
            ' Base units use slots 0 to 9, and only placed slots are written, so the keys keep
            ' their array index. For example, with slots 0 and 3 placed the file holds Base Unit_0
            ' and Base Unit_3 but no keys for 1, 2 or 4 to 9.
            For i = 0 To 9
                With cBase(i)
                    If .Placed = True Then
                        sw.WriteLine("Base Unit_" & i.ToString & "=" & .BaseUnitConfigurationType)
                        ' Height and width go through the conversion functions and are stored in
                        ' their string form, not as the raw property values.
                        sw.WriteLine("Height_" & i.ToString & "=" & ConvertBaseunitHeight_BH_str(.BUHeight))
                        sw.WriteLine("Width_" & i.ToString & "=" & ConvertStorageWidth_BW_str(.BUWidth))
                        sw.WriteLine("TotalHeight_" & i.ToString & "=" & .TotalHeight.ToString)
                        ' PreviousIndex, NextIndex and OppositeIndex are stored as slot numbers,
                        ' so they only stay meaningful if slots keep the same positions when the
                        ' file is read back.
                        sw.WriteLine("PreviousIndex_" & i.ToString & "=" & .PreviousIndex.ToString)
                        sw.WriteLine("NextIndex_" & i.ToString & "=" & .NextIndex.ToString)
                        sw.WriteLine("SetAtBack_" & i.ToString & "=" & .SetAtBack.ToString)
                        sw.WriteLine("OppositeIndex_" & i.ToString & "=" & .OppositeIndex.ToString)
                        sw.WriteLine("Leg_" & i.ToString & "=" & .LegOption)
                        sw.WriteLine("WidthType_" & i.ToString & "=" & .WidthType)
                        sw.WriteLine("OpenLocation_" & i.ToString & "=" & .OpenLocation)
                        sw.WriteLine("DoorHeight_" & i.ToString & "=" & .DoorHeight)
                        sw.WriteLine("Sliding_" & i.ToString & "=" & .Sliding)
                        sw.WriteLine("FrontMaterial_" & i.ToString & "=" & .FrontOption)
                        sw.WriteLine("Pull_" & i.ToString & "=" & .PullOption)
                        sw.WriteLine("Lock_" & i.ToString & "=" & .LockOption)
                        sw.WriteLine("FacingFrong_" & i.ToString & "=" & Str(.FacingFront))
                        sw.WriteLine("hasOverhead_" & i.ToString & "=" & .hasOverhead)
                        sw.WriteLine("overheadIndex_" & i.ToString & "=" & .OverheadIndex)
                        sw.WriteLine("IsLastCase_" & i.ToString & "=" & .IsLastCase)
                        sw.WriteLine("hasStorageTop_" & i.ToString & "=" & .hasStorageTop.ToString)
                        sw.WriteLine("storagetopIndex_" & i.ToString & "=" & .StorageTopIndex.ToString)
                        sw.WriteLine("hasFinishedBack_" & i.ToString & "=" & .HasFinishedBack.ToString)
                        sw.WriteLine("finishedBack_" & i.ToString & "=" & .FinishedBack)
                        sw.WriteLine("BackPartnumber_" & i.ToString & "=" & .FinishedBackPartNumber)
                        sw.WriteLine("hasStanchionKit_" & i.ToString & "=" & .hasStanchionKit.ToString)
                        sw.WriteLine("baseStanchionkitsCount_" & i.ToString & "=" & .baseStanchionKitsCount.ToString)
                        ' All four stanchion kit index slots are always written for a placed base,
                        ' as StanchionKitIndex_i_0 through StanchionKitIndex_i_3.
                        For j = 0 To 3
                            sw.WriteLine("StanchionKitIndex_" & i.ToString & "_" & j & "=" & .StanchionKitsIndex(j).ToString)
                        Next
                        sw.WriteLine("BeforeShort_" & i.ToString & "=" & .BeforeShort.ToString)
                        sw.WriteLine("BeforeTall_" & i.ToString & "=" & .BeforeTall.ToString)
                        ' Placed is written explicitly even though it is always True here, because
                        ' the loop skips unplaced slots.
                        sw.WriteLine("Placed_" & i.ToString & "=" & .Placed.ToString)
                        sw.WriteLine("AccessoryShelf1_" & i.ToString & "=" & .AccessoryShelf1.ToString)
                        sw.WriteLine("AccessoryShelf2_" & i.ToString & "=" & .AccessoryShelf2.ToString)
                        sw.WriteLine("AccessoryShelfPartnumber1_" & i.ToString & "=" & .AccessoryShelfPartNumber1)
                        sw.WriteLine("AccessoryShelfPartnumber2_" & i.ToString & "=" & .AccessoryShelfPartNumber2)
                        sw.WriteLine("StorageLocation_" & i.ToString & "=" & .StorageLocation)
                        sw.WriteLine("Complete_" & i.ToString & "=" & .Complete)
                        sw.WriteLine("ONCounter_" & i.ToString & "=" & .ON_Counter)
                        sw.WriteLine("GtableCounter_" & i.ToString & "=" & .GTable_Counter)
                        ' These seven values from the sifData member are written unconditionally
                        ' for each placed base, whatever the counters hold.
                        sw.WriteLine("PD_" & i.ToString & "=" & .sifData.PD)
                        sw.WriteLine("PL_" & i.ToString & "=" & .sifData.PL)
                        sw.WriteLine("WT_" & i.ToString & "=" & .sifData.WT)
                        sw.WriteLine("PZ_" & i.ToString & "=" & .sifData.PZ)
                        sw.WriteLine("IM_" & i.ToString & "=" & .sifData.IM)
                        sw.WriteLine("CG_" & i.ToString & "=" & .sifData.CG)
                        sw.WriteLine("VO_" & i.ToString & "=" & .sifData.VO)
                        ' ON_Level is read 1-based from 1 to GTable_Counter, with one key per
                        ' level. For example, base 2 with GTable_Counter = 3 writes
                        ' 2_1_ONGtableCounter, 2_2_ONGtableCounter and 2_3_ONGtableCounter. A
                        ' counter of 0 writes none.
                        If .GTable_Counter > 0 Then
                            For j = 1 To .GTable_Counter
                                sw.WriteLine(i & "_" & j & "_ONGtableCounter=" & .ON_Level(j))
                            Next
                        End If
                        ' For each level j, entries k from 1 to ON_Level(j) are visited. Only
                        ' entries whose ONs value is non-empty produce their four lines (ON, OD,
                        ' OG, OL), so k can have gaps. For example, if ONs(1,2) is empty, keys
                        ' 0_1_1_* and 0_1_3_* appear without 0_1_2_*.
                        If .GTable_Counter > 0 Then
                            For j = 1 To .GTable_Counter
                                For k = 1 To .ON_Level(j)
                                    If .sifData.ONs(j, k) <> "" Then
                                        sw.WriteLine(i & "_" & j & "_" & k & "_ON=" & .sifData.ONs(j, k))
                                        sw.WriteLine(i & "_" & j & "_" & k & "_OD=" & .sifData.ODs(j, k))
                                        sw.WriteLine(i & "_" & j & "_" & k & "_OG=" & .sifData.OGs(j, k))
                                        sw.WriteLine(i & "_" & j & "_" & k & "_OL=" & .sifData.OLs(j, k))
                                    End If
                                Next
                            Next
                        End If
                        ' The finished back block is written only when HasFinishedBack is True. It
                        ' repeats the base's option layout, using StorageBack_ fields and a
                        ' FinishedBack_ prefix or infix in each key.
                        If .HasFinishedBack = True Then
                            sw.WriteLine("FinishedBack_Options_" & i.ToString & "=" & .StorageBack_Options)
                            sw.WriteLine("FinishedBack_OptionDescriptions" & i.ToString & "=" & .StorageBack_OptionDescriptions)
                            sw.WriteLine("FinishedBack_Complete_" & i.ToString & "=" & .StorageBack_Complete)
                            sw.WriteLine("FinishedBack_ONCounter_" & i.ToString & "=" & .StorageBack_ON_Counter)
                            sw.WriteLine("FinishedBack_GtableCounter_" & i.ToString & "=" & .StorageBack_GTable_Counter)
                            sw.WriteLine("FinishedBack_PD_" & i.ToString & "=" & .StorageBack_sifData.PD)
                            sw.WriteLine("FinishedBack_PL_" & i.ToString & "=" & .StorageBack_sifData.PL)
                            sw.WriteLine("FinishedBack_WT_" & i.ToString & "=" & .StorageBack_sifData.WT)
                            sw.WriteLine("FinishedBack_PZ_" & i.ToString & "=" & .StorageBack_sifData.PZ)
                            sw.WriteLine("FinishedBack_IM_" & i.ToString & "=" & .StorageBack_sifData.IM)
                            sw.WriteLine("FinishedBack_CG_" & i.ToString & "=" & .StorageBack_sifData.CG)
                            sw.WriteLine("FinishedBack_VO_" & i.ToString & "=" & .StorageBack_sifData.VO)
                            ' These level counts and option entries use the same 1-based loops and
                            ' empty-entry skip as the base's own options, with _FinishedBack_
                            ' placed after the i_j or i_j_k prefix.
                            If .StorageBack_GTable_Counter > 0 Then
                                For j = 1 To .StorageBack_GTable_Counter
                                    sw.WriteLine(i & "_" & j & "_FinishedBack_ONGtableCounter=" & .StorageBack_ON_Level(j))
                                Next
                            End If
                            If .StorageBack_GTable_Counter > 0 Then
                                For j = 1 To .StorageBack_GTable_Counter
                                    For k = 1 To .StorageBack_ON_Level(j)
                                        If .StorageBack_sifData.ONs(j, k) <> "" Then
                                            sw.WriteLine(i & "_" & j & "_" & k & "_FinishedBack_ON=" & .StorageBack_sifData.ONs(j, k))
                                            sw.WriteLine(i & "_" & j & "_" & k & "_FinishedBack_OD=" & .StorageBack_sifData.ODs(j, k))
                                            sw.WriteLine(i & "_" & j & "_" & k & "_FinishedBack_OG=" & .StorageBack_sifData.OGs(j, k))
                                            sw.WriteLine(i & "_" & j & "_" & k & "_FinishedBack_OL=" & .StorageBack_sifData.OLs(j, k))
                                        End If
                                    Next
                                Next
                            End If
                        End If
                        ' A block for accessory shelf 1 is written only when AccessoryShelf1 is
                        ' greater than 0, so a value of 0 leaves no AccessoryShelf1_ option keys
                        ' for this base.
                        If .AccessoryShelf1 > 0 Then
                            sw.WriteLine("AccessoryShelf1_Options_" & i.ToString & "=" & .AccessoryShelf1_Options)
                            sw.WriteLine("AccessoryShelf1_OptionDescriptions" & i.ToString & "=" & .AccessoryShelf1_OptionDescriptions)
                            sw.WriteLine("AccessoryShelf1_Complete_" & i.ToString & "=" & .AccessoryShelf1_Complete)
                            sw.WriteLine("AccessoryShelf1_ONCounter_" & i.ToString & "=" & .AccessoryShelf1_ON_Counter)
                            sw.WriteLine("AccessoryShelf1_GtableCounter_" & i.ToString & "=" & .AccessoryShelf1_GTable_Counter)
                            sw.WriteLine("AccessoryShelf1_PD_" & i.ToString & "=" & .AccessoryShelf1_sifData.PD)
                            sw.WriteLine("AccessoryShelf1_PL_" & i.ToString & "=" & .AccessoryShelf1_sifData.PL)
                            sw.WriteLine("AccessoryShelf1_WT_" & i.ToString & "=" & .AccessoryShelf1_sifData.WT)
                            sw.WriteLine("AccessoryShelf1_PZ_" & i.ToString & "=" & .AccessoryShelf1_sifData.PZ)
                            sw.WriteLine("AccessoryShelf1_IM_" & i.ToString & "=" & .AccessoryShelf1_sifData.IM)
                            sw.WriteLine("AccessoryShelf1_CG_" & i.ToString & "=" & .AccessoryShelf1_sifData.CG)
                            sw.WriteLine("AccessoryShelf1_VO_" & i.ToString & "=" & .AccessoryShelf1_sifData.VO)
                            ' The level counts and non-empty option entries for shelf 1 follow the
                            ' same i_j and i_j_k numbering, with the _AccessoryShelf1_ infix.
                            If .AccessoryShelf1_GTable_Counter > 0 Then
                                For j = 1 To .AccessoryShelf1_GTable_Counter
                                    sw.WriteLine(i & "_" & j & "_AccessoryShelf1_ONGtableCounter=" & .AccessoryShelf1_ON_Level(j))
                                Next
                            End If
                            If .AccessoryShelf1_GTable_Counter > 0 Then
                                For j = 1 To .AccessoryShelf1_GTable_Counter
                                    For k = 1 To .AccessoryShelf1_ON_Level(j)
                                        If .AccessoryShelf1_sifData.ONs(j, k) <> "" Then
                                            sw.WriteLine(i & "_" & j & "_" & k & "_AccessoryShelf1_ON=" & .AccessoryShelf1_sifData.ONs(j, k))
                                            sw.WriteLine(i & "_" & j & "_" & k & "_AccessoryShelf1_OD=" & .AccessoryShelf1_sifData.ODs(j, k))
                                            sw.WriteLine(i & "_" & j & "_" & k & "_AccessoryShelf1_OG=" & .AccessoryShelf1_sifData.OGs(j, k))
                                            sw.WriteLine(i & "_" & j & "_" & k & "_AccessoryShelf1_OL=" & .AccessoryShelf1_sifData.OLs(j, k))
                                        End If
                                    Next
                                Next
                            End If
                        End If
                        ' Accessory shelf 2 follows the same rule as shelf 1: its block appears
                        ' only when AccessoryShelf2 is above 0, and it uses its own
                        ' _AccessoryShelf2_ keys.
                        If .AccessoryShelf2 > 0 Then
                            sw.WriteLine("AccessoryShelf2_Options_" & i.ToString & "=" & .AccessoryShelf2_Options)
                            sw.WriteLine("AccessoryShelf2_OptionDescriptions" & i.ToString & "=" & .AccessoryShelf2_OptionDescriptions)
                            sw.WriteLine("AccessoryShelf2_Complete_" & i.ToString & "=" & .AccessoryShelf2_Complete)
                            sw.WriteLine("AccessoryShelf2_ONCounter_" & i.ToString & "=" & .AccessoryShelf2_ON_Counter)
                            sw.WriteLine("AccessoryShelf2_GtableCounter_" & i.ToString & "=" & .AccessoryShelf2_GTable_Counter)
                            sw.WriteLine("AccessoryShelf2_PD_" & i.ToString & "=" & .AccessoryShelf2_sifData.PD)
                            sw.WriteLine("AccessoryShelf2_PL_" & i.ToString & "=" & .AccessoryShelf2_sifData.PL)
                            sw.WriteLine("AccessoryShelf2_WT_" & i.ToString & "=" & .AccessoryShelf2_sifData.WT)
                            sw.WriteLine("AccessoryShelf2_PZ_" & i.ToString & "=" & .AccessoryShelf2_sifData.PZ)
                            sw.WriteLine("AccessoryShelf2_IM_" & i.ToString & "=" & .AccessoryShelf2_sifData.IM)
                            sw.WriteLine("AccessoryShelf2_CG_" & i.ToString & "=" & .AccessoryShelf2_sifData.CG)
                            sw.WriteLine("AccessoryShelf2_VO_" & i.ToString & "=" & .AccessoryShelf2_sifData.VO)
                            If .AccessoryShelf2_GTable_Counter > 0 Then
                                For j = 1 To .AccessoryShelf2_GTable_Counter
                                    sw.WriteLine(i & "_" & j & "_AccessoryShelf2_ONGtableCounter=" & .AccessoryShelf2_ON_Level(j))
                                Next
                            End If
                            ' Option entries for shelf 2 are filtered the same way, so only
                            ' non-empty ONs values produce lines.
                            If .AccessoryShelf2_GTable_Counter > 0 Then
                                For j = 1 To .AccessoryShelf2_GTable_Counter
                                    For k = 1 To .AccessoryShelf2_ON_Level(j)
                                        If .AccessoryShelf2_sifData.ONs(j, k) <> "" Then
                                            sw.WriteLine(i & "_" & j & "_" & k & "_AccessoryShelf2_ON=" & .AccessoryShelf2_sifData.ONs(j, k))
                                            sw.WriteLine(i & "_" & j & "_" & k & "_AccessoryShelf2_OD=" & .AccessoryShelf2_sifData.ODs(j, k))
                                            sw.WriteLine(i & "_" & j & "_" & k & "_AccessoryShelf2_OG=" & .AccessoryShelf2_sifData.OGs(j, k))
                                            sw.WriteLine(i & "_" & j & "_" & k & "_AccessoryShelf2_OL=" & .AccessoryShelf2_sifData.OLs(j, k))
                                        End If
                                    Next
                                Next
                            End If
                        End If
                    End If
                End With
            Next

            ' Both filler panel gaps, indexes 0 and 1, are always written, whatever has been
            ' placed.
            sw.WriteLine("[Filler Panel Info]")
            For i = 0 To 1
                sw.WriteLine("GAP_" & i.ToString & "=" & cFillerPanel(i).Gap)
            Next

            ' The storage top count is written first, but the loop that follows emits all ten
            ' slots, including unplaced ones with Placed_i=False. The count and the number of
            ' blocks can therefore differ.
            sw.WriteLine("[Storage Top Info]")
            sw.WriteLine("Storage Top Count=" & storageTopCount.ToString)
            For i = 0 To 9
                With cStorageTop(i)
                    ' Keys such as Placed_i, Width_i and Complete_i reuse the names from the base
                    ' unit section, so they are unique only within their bracketed section.
                    sw.WriteLine("Placed_" & i.ToString & "=" & .Placed.ToString)
                    sw.WriteLine("Width_" & i.ToString & "=" & ConvertStorageWidth_BW_str(.TopWidth))
                    sw.WriteLine("firstBaseIndex_" & i.ToString & "=" & .FirstBaseIndex.ToString)
                    sw.WriteLine("Partnumber_" & i.ToString & "=" & .Partnumber)
                    sw.WriteLine("inThenMeddle_" & i.ToString & "=" & .inTheMeddle.ToString)
                    sw.WriteLine("Span_" & i.ToString & "=" & .Span.ToString)
                    sw.WriteLine("hasStanchionKit_" & i.ToString & "=" & .hasStanchionKit.ToString)
                    sw.WriteLine("IsLastCase_" & i.ToString & "=" & .IsLastCase.ToString)
                    sw.WriteLine("Material_" & i.ToString & "=" & .Material)
                    sw.WriteLine("BeforeShort_" & i.ToString & "=" & .BeforeShort.ToString)
                    sw.WriteLine("BeforeTall_" & i.ToString & "=" & .BeforeTall.ToString)
                    ' Four span base index slots are written for every top as spaneBaseIndex_i_0
                    ' through spaneBaseIndex_i_3.
                    For j = 0 To 3
                        sw.WriteLine("spaneBaseIndex_" & i & "_" & j.ToString & "=" & .spanBaseIndex(j).ToString)
                    Next
                    sw.WriteLine("Complete_" & i.ToString & "=" & .Complete)
                    sw.WriteLine("ONCounter_" & i.ToString & "=" & .ON_Counter)
                    sw.WriteLine("GtableCounter_" & i.ToString & "=" & .GTable_Counter)
                    sw.WriteLine("PD_" & i.ToString & "=" & .sifData.PD)
                    sw.WriteLine("PL_" & i.ToString & "=" & .sifData.PL)
                    sw.WriteLine("WT_" & i.ToString & "=" & .sifData.WT)
                    sw.WriteLine("PZ_" & i.ToString & "=" & .sifData.PZ)
                    sw.WriteLine("IM_" & i.ToString & "=" & .sifData.IM)
                    sw.WriteLine("CG_" & i.ToString & "=" & .sifData.CG)
                    sw.WriteLine("VO_" & i.ToString & "=" & .sifData.VO)
                    ' Storage top options follow the same layout as base unit options: level
                    ' counts from 1 to GTable_Counter, then four lines per non-empty ONs entry.
                    If .GTable_Counter > 0 Then
                        For j = 1 To .GTable_Counter
                            sw.WriteLine(i & "_" & j & "_ONGtableCounter=" & .ON_Level(j))
                        Next
                    End If
                    If .GTable_Counter > 0 Then
                        For j = 1 To .GTable_Counter
                            For k = 1 To .ON_Level(j)
                                If .sifData.ONs(j, k) <> "" Then
                                    sw.WriteLine(i & "_" & j & "_" & k & "_ON=" & .sifData.ONs(j, k))
                                    sw.WriteLine(i & "_" & j & "_" & k & "_OD=" & .sifData.ODs(j, k))
                                    sw.WriteLine(i & "_" & j & "_" & k & "_OG=" & .sifData.OGs(j, k))
                                    sw.WriteLine(i & "_" & j & "_" & k & "_OL=" & .sifData.OLs(j, k))
                                End If
                            Next
                        Next
                    End If
                End With
            Next
            ' Stanchion kits use 31 slots, 0 to 30, and only placed ones are written, so kit keys
            ' can skip indexes just as base unit keys do.
            sw.WriteLine("[Stanchion Kits]")
            sw.WriteLine("Stanchon Kits Count=" & stanchionKitCount.ToString)
            For i = 0 To 30
                With cStanchionKit(i)
                    If .Placed = True Then
                        sw.WriteLine("Placed_" & i.ToString & "=" & .Placed.ToString)
                        sw.WriteLine("Width_" & i.ToString & "=" & ConvertStorageWidth_BW_str(.kitWidth))
                        ' Kit height is converted with the stanchion-specific height function,
                        ' while width uses the same storage width conversion as the other
                        ' components.
                        sw.WriteLine("Height_" & i.ToString & "=" & ConvertStanchionHeight_SH_str(.KitHeight))
                        sw.WriteLine("Level_" & i.ToString & "=" & .Level.ToString)
                        sw.WriteLine("FacingFront_" & i.ToString & "=" & .FacingFront.ToString)
                        sw.WriteLine("Configuration_" & i.ToString & "=" & .Configuration)
                        sw.WriteLine("Accessory_" & i.ToString & "=" & .AccessoryFunctionality)
                        sw.WriteLine("Orientation_" & i.ToString & "=" & .Orientation)
                        sw.WriteLine("Partnumber_" & i.ToString & "=" & .Partnumber)
                        sw.WriteLine("inTheMeddle_" & i.ToString & "=" & .inTheMeddle.ToString)
                        sw.WriteLine("BeforeTall_" & i.ToString & "=" & .BeforeTall.ToString)
                        sw.WriteLine("BeforeShort_" & i.ToString & "=" & .BeforeShort.ToString)
                        sw.WriteLine("hasHutchshelf_" & i.ToString & "=" & .hasHutchShelf.ToString)
                        ' HutchshelfIndex and overheadIdex point into the hutch shelf and overhead
                        ' arrays written later in the file, so those slots must keep their
                        ' positions.
                        sw.WriteLine("HutchshelfIndex_" & i.ToString & "=" & .HutchShelfIndex.ToString)
                        sw.WriteLine("hasOverhead_" & i.ToString & "=" & .hasOverhead.ToString)
                        sw.WriteLine("overheadIdex_" & i.ToString & "=" & .overheadIndex.ToString)
                        sw.WriteLine("Span_" & i.ToString & "=" & .Span.ToString)
                        ' All four span base index entries are written for each placed kit.
                        For j = 0 To 3
                            sw.WriteLine("spanBaseIndex_" & i.ToString & "_" & j.ToString & "=" & .spanBaseIndex(j).ToString)
                        Next
                        sw.WriteLine("firstBaseIndex_" & i.ToString & "=" & .FirstBaseIndex.ToString)
                        sw.WriteLine("Complete_" & i.ToString & "=" & .Complete)
                        sw.WriteLine("ONCounter_" & i.ToString & "=" & .ON_Counter)
                        sw.WriteLine("GtableCounter_" & i.ToString & "=" & .GTable_Counter)
                        sw.WriteLine("PD_" & i.ToString & "=" & .sifData.PD)
                        sw.WriteLine("PL_" & i.ToString & "=" & .sifData.PL)
                        sw.WriteLine("WT_" & i.ToString & "=" & .sifData.WT)
                        sw.WriteLine("PZ_" & i.ToString & "=" & .sifData.PZ)
                        sw.WriteLine("IM_" & i.ToString & "=" & .sifData.IM)
                        sw.WriteLine("CG_" & i.ToString & "=" & .sifData.CG)
                        sw.WriteLine("VO_" & i.ToString & "=" & .sifData.VO)
                        ' Kit options repeat the level-count and non-empty-entry pattern, and
                        ' their keys carry no component infix, just as in the base unit section.
                        If .GTable_Counter > 0 Then
                            For j = 1 To .GTable_Counter
                                sw.WriteLine(i & "_" & j & "_ONGtableCounter=" & .ON_Level(j))
                            Next
                        End If
                        If .GTable_Counter > 0 Then
                            For j = 1 To .GTable_Counter
                                For k = 1 To .ON_Level(j)
                                    If .sifData.ONs(j, k) <> "" Then
                                        sw.WriteLine(i & "_" & j & "_" & k & "_ON=" & .sifData.ONs(j, k))
                                        sw.WriteLine(i & "_" & j & "_" & k & "_OD=" & .sifData.ODs(j, k))
                                        sw.WriteLine(i & "_" & j & "_" & k & "_OG=" & .sifData.OGs(j, k))
                                        sw.WriteLine(i & "_" & j & "_" & k & "_OL=" & .sifData.OLs(j, k))
                                    End If
                                Next
                            Next
                        End If
                    End If
                End With
            Next

            ' Hutch shelves also use slots 0 to 30, and only placed shelves are written.
            sw.WriteLine("[Hutchshelf]")
            sw.WriteLine("Hutchshelf Count=" & HutchShelfCount.ToString)
            For i = 0 To 30
                With cHutchShelf(i)
                    If .Placed = True Then
                        sw.WriteLine("Placed_" & i.ToString & "=" & .Placed.ToString)
                        sw.WriteLine("Width_" & i.ToString & "=" & ConvertStorageWidth_BW_str(.HutchWidth))
                        sw.WriteLine("Partnumber_" & i.ToString & "=" & .Partnumber)
                        sw.WriteLine("inTheMeddle_" & i.ToString & "=" & .inTheMeddle.ToString)
                        sw.WriteLine("IsLastCase_" & i.ToString & "=" & .IsLastCase.ToString)
                        sw.WriteLine("Material_" & i.ToString & "=" & .Material.ToString)
                        sw.WriteLine("BeforeShort_" & i.ToString & "=" & .BeforeShort.ToString)
                        sw.WriteLine("BeforeTall_" & i.ToString & "=" & .BeforeTall.ToString)
                        sw.WriteLine("FirstBaseIndex_" & i.ToString & "=" & .FirstBaseIndex.ToString)
                        ' StanchionKitIndex and FirstBaseIndex refer back to slot numbers in the
                        ' stanchion kit and base unit sections.
                        sw.WriteLine("StanchionKitIndex_" & i.ToString & "=" & .StanchionKitIndex.ToString)
                        sw.WriteLine("Level_" & i.ToString & "=" & .Level.ToString)
                        sw.WriteLine("Complete_" & i.ToString & "=" & .Complete)
                        sw.WriteLine("ONCounter_" & i.ToString & "=" & .ON_Counter)
                        sw.WriteLine("GtableCounter_" & i.ToString & "=" & .GTable_Counter)
                        sw.WriteLine("PD_" & i.ToString & "=" & .sifData.PD)
                        sw.WriteLine("PL_" & i.ToString & "=" & .sifData.PL)
                        sw.WriteLine("WT_" & i.ToString & "=" & .sifData.WT)
                        sw.WriteLine("PZ_" & i.ToString & "=" & .sifData.PZ)
                        sw.WriteLine("IM_" & i.ToString & "=" & .sifData.IM)
                        sw.WriteLine("CG_" & i.ToString & "=" & .sifData.CG)
                        sw.WriteLine("VO_" & i.ToString & "=" & .sifData.VO)
                        ' Hutch shelf options use the same 1-based level loops and skip empty ONs
                        ' entries.
                        If .GTable_Counter > 0 Then
                            For j = 1 To .GTable_Counter
                                sw.WriteLine(i & "_" & j & "_ONGtableCounter=" & .ON_Level(j))
                            Next
                        End If
                        If .GTable_Counter > 0 Then
                            For j = 1 To .GTable_Counter
                                For k = 1 To .ON_Level(j)
                                    If .sifData.ONs(j, k) <> "" Then
                                        sw.WriteLine(i & "_" & j & "_" & k & "_ON=" & .sifData.ONs(j, k))
                                        sw.WriteLine(i & "_" & j & "_" & k & "_OD=" & .sifData.ODs(j, k))
                                        sw.WriteLine(i & "_" & j & "_" & k & "_OG=" & .sifData.OGs(j, k))
                                        sw.WriteLine(i & "_" & j & "_" & k & "_OL=" & .sifData.OLs(j, k))
                                    End If
                                Next
                            Next
                        End If
                    End If
                End With
            Next
            ' Overheads use slots 0 to 9, and only placed ones are written, giving a block per
            ' placed slot.
            sw.WriteLine("[Overhead]")
            sw.WriteLine("Overhead count=" & OverheadCount.ToString)
            For i = 0 To 9
                With cOverhead(i)
                    If .Placed = True Then
                        sw.WriteLine("Placed_" & i.ToString & "=" & .Placed.ToString)
                        sw.WriteLine("Unit_" & i.ToString & "=" & .Unit)
                        sw.WriteLine("Width_" & i.ToString & "=" & ConvertStorageWidth_BW_str(.OverHeadWidth))
                        ' Partnumber is converted with ToString here, while the other sections
                        ' concatenate it directly.
                        sw.WriteLine("Partnumber_" & i.ToString & "=" & .Partnumber.ToString)
                        sw.WriteLine("inTheMeddle_" & i.ToString & "=" & .inTheMeddle.ToString)
                        sw.WriteLine("isLastCase_" & i.ToString & "=" & .IsLastCase.ToString)
                        sw.WriteLine("DoorMaterial_" & i.ToString & "=" & .DoorMaterial)
                        sw.WriteLine("DoorLock_" & i.ToString & "=" & .DoorLock)
                        sw.WriteLine("DoorSliding_" & i.ToString & "=" & .Sliding)
                        sw.WriteLine("SurfaceMaterial_" & i.ToString & "=" & .CaseSurfaceMaterial)
                        sw.WriteLine("OpenLocation_" & i.ToString & "=" & .OpenLocation)
                        sw.WriteLine("BeforeShort_" & i.ToString & "=" & .BeforeShort.ToString)
                        sw.WriteLine("BeforeTall_" & i.ToString & "=" & .BeforeTall.ToString)
                        sw.WriteLine("firstBaseIndex_" & i.ToString & "=" & .FirstBaseIndex.ToString)
                        sw.WriteLine("stanchionkitIndex_" & i.ToString & "=" & .StanchionKitIndex.ToString)
                        sw.WriteLine("Complete_" & i.ToString & "=" & .Complete)
                        sw.WriteLine("ONCounter_" & i.ToString & "=" & .ON_Counter)
                        sw.WriteLine("GtableCounter_" & i.ToString & "=" & .GTable_Counter)
                        sw.WriteLine("PD_" & i.ToString & "=" & .sifData.PD)
                        sw.WriteLine("PL_" & i.ToString & "=" & .sifData.PL)
                        sw.WriteLine("WT_" & i.ToString & "=" & .sifData.WT)
                        sw.WriteLine("PZ_" & i.ToString & "=" & .sifData.PZ)
                        sw.WriteLine("IM_" & i.ToString & "=" & .sifData.IM)
                        sw.WriteLine("CG_" & i.ToString & "=" & .sifData.CG)
                        sw.WriteLine("VO_" & i.ToString & "=" & .sifData.VO)
                        ' Overhead options close the per-item data with the same level-count and
                        ' option-entry layout used by every other component.
                        If .GTable_Counter > 0 Then
                            For j = 1 To .GTable_Counter
                                sw.WriteLine(i & "_" & j & "_ONGtableCounter=" & .ON_Level(j))
                            Next
                        End If
                        If .GTable_Counter > 0 Then
                            For j = 1 To .GTable_Counter
                                For k = 1 To .ON_Level(j)
                                    If .sifData.ONs(j, k) <> "" Then
                                        sw.WriteLine(i & "_" & j & "_" & k & "_ON=" & .sifData.ONs(j, k))
                                        sw.WriteLine(i & "_" & j & "_" & k & "_OD=" & .sifData.ODs(j, k))
                                        sw.WriteLine(i & "_" & j & "_" & k & "_OG=" & .sifData.OGs(j, k))
                                        sw.WriteLine(i & "_" & j & "_" & k & "_OL=" & .sifData.OLs(j, k))
                                    End If
                                Next
                            Next
                        End If
                    End If
                End With
            Next
            ' The final marker line comes after all sections and marks where the written data
            ' ends.
            sw.WriteLine("XX=THE END")

            ' Close flushes the buffered text to disk and closes the underlying FileStream. Until
            ' this line runs, the file may hold only part of the data.
            sw.Close()
            sw.Dispose()
            ' Once the file is written, the projects tab is selected and the types list is
            ' refreshed so the saved state shows up.
            Me.C1DockingTabControl.SelectedTab = C1DockingTab_Projects
            lstTypesList.Refresh()
            ' True is returned only on this path, after the full file has been written.
            Return True
        End If
    End Function
#End Region

End Class
