' Loads a saved storage type file into the builder form, rebuilding each placed cabinet part and
' its on-screen layout. Load_PTY reads the file one key at a time through cmm.INI_Read, in a fixed
' order: project settings, base units, filler gaps, storage tops, stanchion kits, hutch shelves
' and then overheads. That order matters because later parts copy their storage location and
' screen position from parts already loaded. For example, a top sits on its first base, and a
' hutch shelf sits on its stanchion kit. Shared form fields such as AppPlanningModel,
' workingOnLocation, LastCaseRight and TrueLength steer the layout and are updated along the way.
' The form ends up marked as an opened, unchanged file.
Imports System.IO
Imports DRATAREN.Common
Imports DRATAREN.DataModule
Imports DRATAREN.StorageTypeBuilder
Imports PBComm
Imports DRATAREN.LineDetail
Imports DRATAREN.OverheadDetail
Imports DRATAREN.BaseUnitDetail
Imports DRATAREN.cStorage
Imports System.Drawing.Drawing2D

Partial Public Class frmBuilder
    Inherits Form

#Region "Open and save"
    ''' <summary>
    ''' Returns False without touching the form when the file is already open. Returns False after
    ''' clearing the form when the file's Name entry does not match sTitle. Otherwise returns True
    ''' once everything is loaded and drawn. Each part lives in a numbered slot and every key
    ''' carries that slot number, so a part saved in slot 3 is read back into slot 3 of the matching
    ''' control array.
    ''' </summary>
    Private Function Load_PTY(ByVal fileName As String) As Boolean
        ' With this handler, any statement that raises a runtime error is skipped and loading
        ' carries on at the next statement. A bad or missing entry therefore leaves that one
        ' property as it was instead of stopping the whole load.
        On Error Resume Next
        ' The i, j and k counters are reused across sections; k first holds the backslash position
        ' in fileName and later walks the part slots. jStart, jEnd and AddValue fix the base walk
        ' order and are reused by the layout pass, so both run in the same direction.
        Dim i%, j%, jStart%, jEnd%, AddValue%
        Dim str_WW$
        Dim Name As String
        Dim file As String = ""
        Dim k As Integer

        ' Let the user know what we're doing.
        Status_Text_Icon("Opening Storage Type File. Please wait...", My.Resources.Button_Red)

        ' 02/27/2012
        ' The code below is used to check if same file has been opened. No Duplicated file is allowed
        k = InStrRev(fileName, "\")
        ' InStrRev gives the 1-based position of the last backslash, which is also the 0-based
        ' index of the first character after it. For C:\a\b the position is 5, and Substring(5)
        ' yields b. With no backslash, file stays empty.
        If k > 0 Then
            file = fileName.Substring(k)
        End If

        ' The duplicate check runs before ClearAll, so refusing an already open file leaves the
        ' current design on screen.
        If FileAlreadOpen(file & ".pty") = True Then
            Load_PTY = False
            Exit Function
        End If

        'Start with new type
        ClearAll()

        ' The Name key in the PanelBuilder Info section works as a signature. ClearAll has already
        ' run at this point, so a mismatch returns False with an emptied form rather than the
        ' previous design.
        Name = cmm.INI_Read("PanelBuilder Info", "Name", fileName)
        If Name <> sTitle Then
            MsgBox("File is not valid.", MsgBoxStyle.Information, "Open File.")
            Load_PTY = False
            Return Load_PTY
        End If

        '--------------------load project information ----------------------------------------------------------
        StorageTypeName = cmm.INI_Read("PanelBuilder Info", "Project Type Name", fileName)
        ' Each project value is pushed into its control right after it is read, so the type combo
        ' and the description box show the loaded text.
        cboTypes.Text = StorageTypeName
        storageTypeDescription = cmm.INI_Read("PanelBuilder Info", "Description", fileName)
        txtDescription.Text = storageTypeDescription

        '06/16/2012
        'Load attachment option
        APPAttachmentOption = cmm.INI_Read("PanelBuilder Info", "APPAttachmentOption", fileName)

        '6/21/2012
        'Add Model type
        AppPlanningModel = cmm.INI_Read("PanelBuilder Info", "AppPlanningModel", fileName)

        ' The saved side is read as text. For the in-line model it goes to workingOnSide, and for
        ' the back-to-back model to workingOnLocation. An empty entry falls back to the front side
        ' or side one, so files without this key still get a defined side.
        Dim Str As String
        Str = cmm.INI_Read("PanelBuilder Info", "Working on side", fileName)

        ' AppPlanningModel must be loaded before this point, because this branch, the base walk
        ' and every z-order step below choose between in-line and back-to-back rules by it.
        If AppPlanningModel = PlanningModel.InLine Then
            If Str = "" Then
                workingOnSide = StorageSide.Front
            Else
                workingOnSide = Str
            End If
        Else
            If Str = "" Then
                workingOnLocation = StorageLocations.SideOne
            Else
                workingOnLocation = Str
            End If
        End If

        '-----------------------------------load base unit information ----------------------------------------------------------------
        baseCount = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "BaseCount", fileName))
        sideOnebaseCount = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "sideOnebaseCount", fileName))
        sideTwobaseCount = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "sideTwobaseCount", fileName))

        StorageSideOneLastIndex = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "sideOneLastIndex", fileName))
        StorageSideTwoLastIndex = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "sideTwoLastIndex", fileName))

        ' Walk order: the in-line back side runs from baseCount-1 down to 0 and the in-line front
        ' runs from 0 up. Back-to-back uses the fixed slots 0 to 9, ascending for side one and
        ' descending otherwise. With baseCount 3 on the back side, j goes 2, 1, 0.
        If AppPlanningModel = PlanningModel.InLine Then
            If workingOnSide = StorageSide.Back Then
                jStart = baseCount - 1
                jEnd = 0
                AddValue = -1
            Else
                jStart = 0
                jEnd = baseCount - 1
                AddValue = 1
            End If
        Else
            ' The back-to-back range ignores baseCount and covers slots 0 to 9, since side-one and
            ' side-two units share cBase and are told apart only by StorageLocation further down.
            If workingOnLocation = StorageLocations.SideOne Then
                jStart = 0
                jEnd = 9
                AddValue = 1
            Else
                jStart = 9
                jEnd = 0
                AddValue = -1
            End If
        End If

        ' With no bases, the whole base block is skipped, including the filler gap reads at its
        ' end, so the filler gaps keep their current values.
        If baseCount > 0 Then

            ' AddValue is -1 for reversed walks, so this For counts down from jStart to jEnd;
            ' otherwise it counts up.
            For j = jStart To jEnd Step AddValue

                With cBase(j)
                    ' 02/28/2012
                    ' Not all objects are used in the loop so code was getting booger up with the previous code.  
                    ' Removed sections of the Object (cBase) that are populated/loaded later in the Load Storage function.
                    ' .Placed   moved out of section
                    .Placed = cmm.ConvertStrToBool(cmm.INI_Read("Base Unit Info", "Placed_" & j.ToString, fileName))
                    ' Placed is read for every slot in range, but only slots saved as placed load
                    ' the rest. Other slots keep whatever values they already had.
                    If .Placed = True Then
                        ' Index is set first because the height key is built from .Index; at this
                        ' point it equals j.
                        .Index = j
                        .BaseUnitConfigurationType = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "Base Unit_" & j.ToString, fileName))

                        ' Changed because otherwise it sets to default of working side
                        .BUHeight = ConvertBaseunitHeight_Str_BH(cmm.INI_Read("Base Unit Info", "Height_" & .Index.ToString, fileName))

                        ' TotalHeight, NextIndex, PreviousIndex, SetAtBack and OppositeIndex
                        ' receive the raw file text and rely on implicit conversion to their
                        ' property types. PreviousIndex and OppositeIndex are used again by the
                        ' back-to-back layout pass to chain and overlay units.
                        .TotalHeight = cmm.INI_Read("Base Unit Info", "TotalHeight_" & j.ToString, fileName)
                        .NextIndex = cmm.INI_Read("Base Unit Info", "NextIndex_" & j.ToString, fileName)
                        .PreviousIndex = cmm.INI_Read("Base Unit Info", "PreviousIndex_" & j.ToString, fileName)
                        .SetAtBack = cmm.INI_Read("Base Unit Info", "SetAtBack_" & j.ToString, fileName)
                        .OppositeIndex = cmm.INI_Read("Base Unit Info", "OppositeIndex_" & j.ToString, fileName)
                        .BUWidth = ConvertStorageWidth_Str_BW(cmm.INI_Read("Base Unit Info", "Width_" & j.ToString, fileName))
                        .LegOption = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "Leg_" & j.ToString, fileName))

                        ' OverheadIndex, StorageTopIndex and the stanchion kit indexes link this
                        ' base to parts loaded later in this method. They are only numbers here;
                        ' the linked controls are filled in their own sections.
                        .hasOverhead = cmm.ConvertStrToBool(cmm.INI_Read("Base Unit Info", "hasOverhead_" & j.ToString, fileName))
                        .OverheadIndex = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "overheadIndex_" & j.ToString, fileName))
                        .IsLastCase = cmm.ConvertStrToBool(cmm.INI_Read("Base Unit Info", "IsLastCase_" & j.ToString, fileName))

                        ' Last Modified 2/10/2012
                        .HasFinishedBack = cmm.ConvertStrToBool(cmm.INI_Read("Base Unit Info", "hasFinishedBack_" & j.ToString, fileName))

                        ' Last Modified 2/10/2012
                        .hasStorageTop = cmm.ConvertStrToBool(cmm.INI_Read("Base Unit Info", "hasStorageTop_" & j.ToString, fileName))
                        .StorageTopIndex = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "storagetopIndex_" & j.ToString, fileName))

                        .FinishedBack = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "finishedBack_" & j.ToString, fileName))

                        ' Last Modified 2/10/2012
                        .FinishedBackPartNumber = cmm.INI_Read("Base Unit Info", "BackPartnumber_" & j.ToString, fileName)

                        ' Last Modifed 2/10/2012
                        .hasStanchionKit = cmm.ConvertStrToBool(cmm.INI_Read("Base Unit Info", "hasStanchionKit_" & j.ToString, fileName))
                        ' baseStanchionKitsCount is stored as its own value, while the loop below
                        ' always reads all four kit slots.
                        .baseStanchionKitsCount = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "baseStanchionkitsCount_" & j.ToString, fileName))
                        ' Four kit slots per base are read under keys StanchionKitIndex_j_i, so
                        ' base 2 reads StanchionKitIndex_2_0 to StanchionKitIndex_2_3. Entries 1
                        ' and 2 are what the stanchion kit section uses to stack level 2 and level
                        ' 3 kits.
                        For i = 0 To 3
                        .StanchionKitsIndex(i) = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "StanchionKitIndex_" & j.ToString & "_" & i, fileName))
                        Next i


                        ' 2/21/2012 FIX no values were loading in the new detailed accessory shelf functionality from file.

                        '02/17/2012
                        .BeforeShort = cmm.ConvertStrToBool(cmm.INI_Read("Base Unit Info", "BeforeShort_" & j.ToString, fileName))
                        .BeforeTall = cmm.ConvertStrToBool(cmm.INI_Read("Base Unit Info", "BeforeTall_" & j.ToString, fileName))

                        ' The two shelf values are assigned straight from the file text. The later
                        ' > 0 tests on them decide whether each shelf's option data is loaded at
                        ' all.
                        .AccessoryShelf1 = cmm.INI_Read("Base Unit Info", "AccessoryShelf1_" & j.ToString, fileName)
                        .AccessoryShelf2 = cmm.INI_Read("Base Unit Info", "AccessoryShelf2_" & j.ToString, fileName)

                        ' Last Modifed 2/10/2012
                        .AccessoryShelfPartNumber1 = cmm.INI_Read("Base Unit Info", "AccessoryShelfPartnumber1_" & j.ToString, fileName)
                        .AccessoryShelfPartNumber2 = cmm.INI_Read("Base Unit Info", "AccessoryShelfPartnumber2_" & j.ToString, fileName)

                        ' StorageLocation is copied from this base by the storage top, stanchion
                        ' kit and overhead sections, and the back-to-back layout sorts units by
                        ' it, so it has to be loaded before any of those steps.
                        .StorageLocation = cmm.INI_Read("Base Unit Info", "StorageLocation_" & j.ToString, fileName)
                        .WidthType = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "WidthType_" & j.ToString, fileName))
                        .OpenLocation = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "OpenLocation_" & j.ToString, fileName))
                        .DoorHeight = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "DoorHeight_" & j.ToString, fileName))

                        ' 2/21/2012
                        ' FIX cboSliding.SelectIndex = -1 from reading INI file default is "".  
                        'Last Modified 2/20/12, add sliding pull attchment selection
                        .Sliding = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "Sliding_" & j.ToString, fileName))

                        ' FrontOption, PullOption and LockOption come from keys FrontMaterial_,
                        ' Pull_ and Lock_. Property names and key names differ here, so a search
                        ' for one will not find the other.
                        .FrontOption = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "FrontMaterial_" & j.ToString, fileName))

                        .PullOption = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "Pull_" & j.ToString, fileName))

                        .LockOption = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "Lock_" & j.ToString, fileName))
                        ' The key is read as FacingFrong_ exactly as spelled; any change to it has
                        ' to match the code that writes the file.
                        .FacingFront = cmm.ConvertStrToBool(cmm.INI_Read("Base Unit Info", "FacingFrong_" & j.ToString, fileName))

                        ' Setting Parent places the base control inside pnlRoom, which the layout
                        ' and z-order calls below act on.
                        .Parent = pnlRoom
                        ' 02/24/2012
                        ' Added .Complete, project was saving and not adding value back
                        .Complete = cmm.ConvertStrToBool(cmm.INI_Read("Base Unit Info", "Complete_" & j.ToString, fileName))
                        ' ON_Counter and GTable_Counter size the option arrays below; when either
                        ' is zero, no option entries are read for this base.
                        .ON_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "ONCounter_" & j.ToString, fileName))
                        .GTable_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "GtableCounter_" & j.ToString, fileName))

                        ' The seven sifData values are single keys read as plain text, for example
                        ' PD_2 for base 2.
                        .sifData.PD = cmm.INI_Read("Base Unit Info", "PD_" & j.ToString, fileName)
                        .sifData.PL = cmm.INI_Read("Base Unit Info", "PL_" & j.ToString, fileName)
                        .sifData.WT = cmm.INI_Read("Base Unit Info", "WT_" & j.ToString, fileName)
                        .sifData.PZ = cmm.INI_Read("Base Unit Info", "PZ_" & j.ToString, fileName)
                        .sifData.IM = cmm.INI_Read("Base Unit Info", "IM_" & j.ToString, fileName)
                        .sifData.CG = cmm.INI_Read("Base Unit Info", "CG_" & j.ToString, fileName)
                        .sifData.VO = cmm.INI_Read("Base Unit Info", "VO_" & j.ToString, fileName)

                        ' The loops treat GTable_Counter as the number of option tables and
                        ' ON_Level(i) as the number of entries in table i.
                        If .GTable_Counter > 0 Then
                            ' ReDim to GTable_Counter gives indexes 0 to GTable_Counter. The loop
                            ' fills from 1, so index 0 is never filled. Each count is keyed
                            ' base_table_ONGtableCounter, for example 2_1_ONGtableCounter.
                            ReDim .ON_Level(.GTable_Counter)

                            For i = 1 To .GTable_Counter
                                .ON_Level(i) = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", j & "_" & i & "_" & "ONGtableCounter", fileName))
                            Next i
                        End If

                        If .ON_Counter > 0 Then
                            ' The option arrays are two-dimensional (table, entry), with both
                            ' counted from 1, and ReDim drops any earlier contents. The second
                            ' dimension is sized by ON_Counter, but each table is read only up to
                            ' its own ON_Level count.
                            ReDim .sifData.ONs(.GTable_Counter, .ON_Counter)
                            ReDim .sifData.ODs(.GTable_Counter, .ON_Counter)
                            ReDim .sifData.OGs(.GTable_Counter, .ON_Counter)
                            ReDim .sifData.OLs(.GTable_Counter, .ON_Counter)

                            For i = 1 To .GTable_Counter
                                For ii = 1 To .ON_Level(i)
                                    ' Keys combine base, table and entry numbers: base 2, table 1,
                                    ' entry 3 reads 2_1_3_ON, 2_1_3_OD, 2_1_3_OG and 2_1_3_OL.
                                    .sifData.ONs(i, ii) = cmm.INI_Read("Base Unit Info", j & "_" & i & "_" & ii & "_" & "ON", fileName)
                                    .sifData.ODs(i, ii) = cmm.INI_Read("Base Unit Info", j & "_" & i & "_" & ii & "_" & "OD", fileName)
                                    ' Options and OptionDescriptions grow in table order with a
                                    ' trailing space after each entry, so entries A and B give "A
                                    ' B ". The text is appended to whatever the property already
                                    ' holds.
                                    .Options = .Options & .sifData.ONs(i, ii) & " "
                                    .OptionDescriptions = .OptionDescriptions & .sifData.ODs(i, ii) & " "

                                    .sifData.OGs(i, ii) = cmm.INI_Read("Base Unit Info", j & "_" & i & "_" & ii & "_" & "OG", fileName)
                                    .sifData.OLs(i, ii) = cmm.INI_Read("Base Unit Info", j & "_" & i & "_" & ii & "_" & "OL", fileName)
                                Next ii
                            Next i
                            '---------------------------------------------------------------------------------------------------------------------------------------'
                            '---------------------------------- Add check/x ---------------------------------------------------------------------------------------'
                            '---------------------------------------------------------------------------------------------------------------------------------------'
                            If .Complete = True Then
                                ' The tick only appears when the base has option entries and was
                                ' saved complete.
                                picOptionBase(j).Image = My.Resources.Complete
                            Else
                                picOptionBase(j).Image = My.Resources.Incomplete
                            End If
                        Else
                            ' A base with ON_Counter 0 always shows the incomplete icon, whatever
                            ' its saved Complete flag says.
                            picOptionBase(j).Image = My.Resources.Incomplete
                        End If


                        ' 02/27/2012
                        ' Added condition to look.
                        ' Last Modified 2/10/2012
                        If .HasFinishedBack = True Then
                            ' Finished back data is read only when HasFinishedBack is set. A base
                            ' without one keeps its existing finished back values, and its back
                            ' icon is not touched in this section.
                            .StorageBack_Options = cmm.INI_Read("Base Unit Info", "FinishedBack_Options_" & j.ToString, fileName)
                            ' The descriptions key is the name followed directly by the index with
                            ' no underscore, for example FinishedBack_OptionDescriptions4. Keys
                            ' read here must match what the save writes.
                            .StorageBack_OptionDescriptions = cmm.INI_Read("Base Unit Info", "FinishedBack_OptionDescriptions" & j.ToString, fileName)
                            .StorageBack_Complete = cmm.ConvertStrToBool(cmm.INI_Read("Base Unit Info", "FinishedBack_Complete_" & j.ToString, fileName))
                            .StorageBack_ON_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "FinishedBack_ONCounter_" & j.ToString, fileName))
                            .StorageBack_GTable_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "FinishedBack_GtableCounter_" & j.ToString, fileName))
                            .StorageBack_sifData.PD = cmm.INI_Read("Base Unit Info", "FinishedBack_PD_" & j.ToString, fileName)
                            .StorageBack_sifData.PL = cmm.INI_Read("Base Unit Info", "FinishedBack_PL_" & j.ToString, fileName)
                            .StorageBack_sifData.WT = cmm.INI_Read("Base Unit Info", "FinishedBack_WT_" & j.ToString, fileName)
                            .StorageBack_sifData.PZ = cmm.INI_Read("Base Unit Info", "FinishedBack_PZ_" & j.ToString, fileName)
                            .StorageBack_sifData.IM = cmm.INI_Read("Base Unit Info", "FinishedBack_IM_" & j.ToString, fileName)
                            .StorageBack_sifData.CG = cmm.INI_Read("Base Unit Info", "FinishedBack_CG_" & j.ToString, fileName)
                            .StorageBack_sifData.VO = cmm.INI_Read("Base Unit Info", "FinishedBack_VO_" & j.ToString, fileName)


                            ' Same table layout as the base options, with FinishedBack_ in each
                            ' key, for example 2_1_FinishedBack_ONGtableCounter and
                            ' 2_1_3_FinishedBack_ON.
                            If .StorageBack_GTable_Counter > 0 Then
                                ReDim .StorageBack_ON_Level(.StorageBack_GTable_Counter)

                                For t = 1 To .StorageBack_GTable_Counter
                                    .StorageBack_ON_Level(t) = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", j & "_" & t & "_" & "FinishedBack_ONGtableCounter", fileName))
                                Next t
                            End If

                            ' With no option entries, the StorageBack_Options text read above is
                            ' kept as it is and the icon shows incomplete. With entries, the text
                            ' is rebuilt from the arrays instead.
                            If .StorageBack_ON_Counter > 0 Then
                                ReDim .StorageBack_sifData.ONs(.StorageBack_GTable_Counter, .StorageBack_ON_Counter)
                                ReDim .StorageBack_sifData.ODs(.StorageBack_GTable_Counter, .StorageBack_ON_Counter)
                                ReDim .StorageBack_sifData.OGs(.StorageBack_GTable_Counter, .StorageBack_ON_Counter)
                                ReDim .StorageBack_sifData.OLs(.StorageBack_GTable_Counter, .StorageBack_ON_Counter)
                                .StorageBack_Options = ""
                                .StorageBack_OptionDescriptions = ""

                                For v = 1 To .StorageBack_GTable_Counter
                                    For w = 1 To .StorageBack_ON_Level(v)
                                        .StorageBack_sifData.ONs(v, w) = cmm.INI_Read("Base Unit Info", j & "_" & v & "_" & w & "_" & "FinishedBack_ON", fileName)
                                        .StorageBack_sifData.ODs(v, w) = cmm.INI_Read("Base Unit Info", j & "_" & v & "_" & w & "_" & "FinishedBack_OD", fileName)
                                        ' StorageBack_Options and its descriptions were already
                                        ' read from the file above. They are cleared before this
                                        ' loop, so the rebuilt list replaces that saved text.
                                        .StorageBack_Options = .StorageBack_Options & .StorageBack_sifData.ONs(v, w) & " "
                                        .StorageBack_OptionDescriptions = .StorageBack_OptionDescriptions & .StorageBack_sifData.ODs(v, w) & " "

                                        .StorageBack_sifData.OGs(v, w) = cmm.INI_Read("Base Unit Info", j & "_" & v & "_" & w & "_" & "FinishedBack_OG", fileName)
                                        .StorageBack_sifData.OLs(v, w) = cmm.INI_Read("Base Unit Info", j & "_" & v & "_" & w & "_" & "FinishedBack_OL", fileName)

                                    Next w
                                Next v
                                '---------------------------------------------------------------------------------------------------------------------------------------'
                                '---------------------------------- Add check/x ---------------------------------------------------------------------------------------'
                                '---------------------------------------------------------------------------------------------------------------------------------------'
                                If .StorageBack_Complete = True Then
                                    ' picOptionBaseBack(j) shows the finished back state here.
                                    ' Both accessory shelf sections below write the same picture
                                    ' box, so a shelf that is present overrides this icon.
                                    picOptionBaseBack(j).Image = My.Resources.Complete
                                Else
                                    picOptionBaseBack(j).Image = My.Resources.Incomplete
                                End If
                            Else
                                picOptionBaseBack(j).Image = My.Resources.Incomplete
                            End If
                        End If


                        ' Last Modified 2/10/2012
                        ' Code for AccessoryShelf1
                        If .AccessoryShelf1 > 0 Then

                            ' Shelf 1 follows the finished back pattern: summary text,
                            ' completeness, counters and sifData first, then the option tables.
                            ' All keys are prefixed AccessoryShelf1_, and the descriptions key has
                            ' the index appended with no underscore.
                            .AccessoryShelf1_Options = cmm.INI_Read("Base Unit Info", "AccessoryShelf1_Options_" & j.ToString, fileName)
                            .AccessoryShelf1_OptionDescriptions = cmm.INI_Read("Base Unit Info", "AccessoryShelf1_OptionDescriptions" & j.ToString, fileName)
                            .AccessoryShelf1_Complete = cmm.ConvertStrToBool(cmm.INI_Read("Base Unit Info", "AccessoryShelf1_Complete_" & j.ToString, fileName))
                            .AccessoryShelf1_ON_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "AccessoryShelf1_ONCounter_" & j.ToString, fileName))
                            .AccessoryShelf1_GTable_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "AccessoryShelf1_GtableCounter_" & j.ToString, fileName))

                            ' Last Modified 2/10/2012
                            .AccessoryShelf1_sifData.PD = cmm.INI_Read("Base Unit Info", "AccessoryShelf1_PD_" & j.ToString, fileName)
                            .AccessoryShelf1_sifData.PL = cmm.INI_Read("Base Unit Info", "AccessoryShelf1_PL_" & j.ToString, fileName)
                            .AccessoryShelf1_sifData.WT = cmm.INI_Read("Base Unit Info", "AccessoryShelf1_WT_" & j.ToString, fileName)
                            .AccessoryShelf1_sifData.PZ = cmm.INI_Read("Base Unit Info", "AccessoryShelf1_PZ_" & j.ToString, fileName)
                            .AccessoryShelf1_sifData.IM = cmm.INI_Read("Base Unit Info", "AccessoryShelf1_IM_" & j.ToString, fileName)
                            .AccessoryShelf1_sifData.CG = cmm.INI_Read("Base Unit Info", "AccessoryShelf1_CG_" & j.ToString, fileName)
                            .AccessoryShelf1_sifData.VO = cmm.INI_Read("Base Unit Info", "AccessoryShelf1_VO_" & j.ToString, fileName)

                            ' Per-table counts are keyed
                            ' base_table_AccessoryShelf1_ONGtableCounter; for base 0, table 2 that
                            ' is 0_2_AccessoryShelf1_ONGtableCounter.
                            If .AccessoryShelf1_GTable_Counter > 0 Then
                                ReDim .AccessoryShelf1_ON_Level(.AccessoryShelf1_GTable_Counter)
                                For t = 1 To .AccessoryShelf1_GTable_Counter
                                    .AccessoryShelf1_ON_Level(t) = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", j & "_" & t & "_" & "AccessoryShelf1_ONGtableCounter", fileName))
                                Next t
                            End If

                            If .AccessoryShelf1_ON_Counter > 0 Then
                                ReDim .AccessoryShelf1_sifData.ONs(.AccessoryShelf1_GTable_Counter, .AccessoryShelf1_ON_Counter)
                                ReDim .AccessoryShelf1_sifData.ODs(.AccessoryShelf1_GTable_Counter, .AccessoryShelf1_ON_Counter)
                                ReDim .AccessoryShelf1_sifData.OGs(.AccessoryShelf1_GTable_Counter, .AccessoryShelf1_ON_Counter)
                                ReDim .AccessoryShelf1_sifData.OLs(.AccessoryShelf1_GTable_Counter, .AccessoryShelf1_ON_Counter)
                                .AccessoryShelf1_Options = ""
                                .AccessoryShelf1_OptionDescriptions = ""

                                For t = 1 To .AccessoryShelf1_GTable_Counter
                                    For tt = 1 To .AccessoryShelf1_ON_Level(t)
                                        .AccessoryShelf1_sifData.ONs(t, tt) = cmm.INI_Read("Base Unit Info", j & "_" & t & "_" & tt & "_" & "AccessoryShelf1_ON", fileName)
                                        .AccessoryShelf1_sifData.ODs(t, tt) = cmm.INI_Read("Base Unit Info", j & "_" & t & "_" & tt & "_" & "AccessoryShelf1_OD", fileName)
                                        ' AccessoryShelf1_Options was cleared before this loop, so
                                        ' these appends replace the saved text.
                                        .AccessoryShelf1_Options = .AccessoryShelf1_Options & .AccessoryShelf1_sifData.ONs(t, tt) & " "
                                        .AccessoryShelf1_OptionDescriptions = .AccessoryShelf1_OptionDescriptions & .AccessoryShelf1_sifData.ODs(t, tt) & " "

                                        .AccessoryShelf1_sifData.OGs(t, tt) = cmm.INI_Read("Base Unit Info", j & "_" & t & "_" & tt & "_" & "AccessoryShelf1_OG", fileName)
                                        .AccessoryShelf1_sifData.OLs(t, tt) = cmm.INI_Read("Base Unit Info", j & "_" & t & "_" & tt & "_" & "AccessoryShelf1_OL", fileName)
                                    Next tt
                                Next t
                                ' Shelf 1's state is drawn on picOptionBaseBack(j), replacing any
                                ' icon the finished back section set for this base.
                                If .AccessoryShelf1_Complete = True Then
                                    picOptionBaseBack(j).Image = My.Resources.Complete
                                Else
                                    picOptionBaseBack(j).Image = My.Resources.Incomplete
                                End If
                            Else
                                ' Without option entries the icon is incomplete regardless of
                                ' AccessoryShelf1_Complete, and the summary text keeps the value
                                ' read from the file.
                                picOptionBaseBack(j).Image = My.Resources.Incomplete
                            End If
                        End If

                        ' Last Modified 2/10/2012
                        ' Code for AccessoryShelf2
                        If .AccessoryShelf2 > 0 Then
                            ' Shelf 2 repeats the shelf 1 steps with AccessoryShelf2_ keys. It is
                            ' processed last for each base, so when its value is above zero its
                            ' result is the icon left on picOptionBaseBack(j).
                            .AccessoryShelf2_Options = cmm.INI_Read("Base Unit Info", "AccessoryShelf2_Options_" & j.ToString, fileName)
                            .AccessoryShelf2_OptionDescriptions = cmm.INI_Read("Base Unit Info", "AccessoryShelf2_OptionDescriptions" & j.ToString, fileName)
                            .AccessoryShelf2_Complete = cmm.ConvertStrToBool(cmm.INI_Read("Base Unit Info", "AccessoryShelf2_Complete_" & j.ToString, fileName))
                            .AccessoryShelf2_ON_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "AccessoryShelf2_ONCounter_" & j.ToString, fileName))
                            .AccessoryShelf2_GTable_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", "AccessoryShelf2_GtableCounter_" & j.ToString, fileName))

                            'Last Modified 2/10/2012
                            .AccessoryShelf2_sifData.PD = cmm.INI_Read("Base Unit Info", "AccessoryShelf2_PD_" & j.ToString, fileName)
                            .AccessoryShelf2_sifData.PL = cmm.INI_Read("Base Unit Info", "AccessoryShelf2_PL_" & j.ToString, fileName)
                            .AccessoryShelf2_sifData.WT = cmm.INI_Read("Base Unit Info", "AccessoryShelf2_WT_" & j.ToString, fileName)
                            .AccessoryShelf2_sifData.PZ = cmm.INI_Read("Base Unit Info", "AccessoryShelf2_PZ_" & j.ToString, fileName)
                            .AccessoryShelf2_sifData.IM = cmm.INI_Read("Base Unit Info", "AccessoryShelf2_IM_" & j.ToString, fileName)
                            .AccessoryShelf2_sifData.CG = cmm.INI_Read("Base Unit Info", "AccessoryShelf2_CG_" & j.ToString, fileName)
                            .AccessoryShelf2_sifData.VO = cmm.INI_Read("Base Unit Info", "AccessoryShelf2_VO_" & j.ToString, fileName)

                            If .AccessoryShelf2_GTable_Counter > 0 Then
                                ReDim .AccessoryShelf2_ON_Level(.AccessoryShelf2_GTable_Counter)

                                For r = 1 To .AccessoryShelf2_GTable_Counter
                                    .AccessoryShelf2_ON_Level(r) = cmm.ConvertStrToInt(cmm.INI_Read("Base Unit Info", j & "_" & r & "_" & "AccessoryShelf2_ONGtableCounter", fileName))
                                Next r
                            End If

                            If .AccessoryShelf2_ON_Counter > 0 Then
                                ReDim .AccessoryShelf2_sifData.ONs(.AccessoryShelf2_GTable_Counter, .AccessoryShelf2_ON_Counter)
                                ReDim .AccessoryShelf2_sifData.ODs(.AccessoryShelf2_GTable_Counter, .AccessoryShelf2_ON_Counter)
                                ReDim .AccessoryShelf2_sifData.OGs(.AccessoryShelf2_GTable_Counter, .AccessoryShelf2_ON_Counter)
                                ReDim .AccessoryShelf2_sifData.OLs(.AccessoryShelf2_GTable_Counter, .AccessoryShelf2_ON_Counter)
                                .AccessoryShelf2_Options = ""
                                .AccessoryShelf2_OptionDescriptions = ""

                                For q = 1 To .AccessoryShelf2_GTable_Counter
                                    For qq = 1 To .AccessoryShelf2_ON_Level(q)
                                        .AccessoryShelf2_sifData.ONs(q, qq) = cmm.INI_Read("Base Unit Info", j & "_" & q & "_" & qq & "_" & "AccessoryShelf2_ON", fileName)
                                        .AccessoryShelf2_sifData.ODs(q, qq) = cmm.INI_Read("Base Unit Info", j & "_" & q & "_" & qq & "_" & "AccessoryShelf2_OD", fileName)
                                        ' AccessoryShelf2_Options was cleared before this loop, so
                                        ' these appends replace the saved text.
                                        .AccessoryShelf2_Options = .AccessoryShelf2_Options & .AccessoryShelf2_sifData.ONs(q, qq) & " "
                                        .AccessoryShelf2_OptionDescriptions = .AccessoryShelf2_OptionDescriptions & .AccessoryShelf2_sifData.ODs(q, qq) & " "
                                        .AccessoryShelf2_sifData.OGs(q, qq) = cmm.INI_Read("Base Unit Info", j & "_" & q & "_" & qq & "_" & "AccessoryShelf2_OG", fileName)
                                        .AccessoryShelf2_sifData.OLs(q, qq) = cmm.INI_Read("Base Unit Info", j & "_" & q & "_" & qq & "_" & "AccessoryShelf2_OL", fileName)
                                    Next qq
                                Next q
                                If .AccessoryShelf2_Complete = True Then
                                    picOptionBaseBack(j).Image = My.Resources.Complete
                                Else
                                    picOptionBaseBack(j).Image = My.Resources.Incomplete
                                End If
                            Else
                                picOptionBaseBack(j).Image = My.Resources.Incomplete
                            End If
                        End If
                    End If '.placed = true
                End With
            Next j

            ' Positioning starts only after every slot's data is loaded, because a unit's location
            ' can depend on PreviousIndex or OppositeIndex pointing at another slot.
            Dim baseLocation As Point

            ' 02/28/2012
            ' Added new code in if 
            If AppPlanningModel = PlanningModel.BackToBack Then

                ' Side one pass: runs in the same direction as the data walk and lays side-one
                ' units out left to right, each bottom-aligned on BOTTOMPOINT.
                For Q = jStart To jEnd Step AddValue
                    If cBase(Q).Placed = True Then
                        If cBase(Q).StorageLocation = StorageLocations.SideOne Then
                            ' Top is derived from the floor line: with BOTTOMPOINT 400 and a unit
                            ' 150 high, TOPPOINT is 250, so units of different heights share one
                            ' bottom edge.
                            TOPPOINT = BOTTOMPOINT - cBase(Q).Height

                            ' A PreviousIndex of -1 marks the first unit of the run, which starts
                            ' at LastCaseRight. Any other unit starts at the right edge of the
                            ' unit it follows, so that unit must already have been placed in this
                            ' pass.
                            If cBase(Q).PreviousIndex = -1 Then
                                baseLocation = New Point(LastCaseRight, TOPPOINT)
                                cBase(Q).Location = baseLocation
                            Else
                                baseLocation = New Point(cBase(cBase(Q).PreviousIndex).Right, TOPPOINT)
                                cBase(Q).Location = baseLocation
                            End If
                            ' LastCaseRightSideOne ends up as the right edge of the last side-one
                            ' unit visited.
                            LastCaseRightSideOne = cBase(Q).Right
                        End If
                    End If
                Next

                ' Side two pass always runs slots 0 to 9 ascending, after side one, so an
                ' OppositeIndex that points at a side-one unit finds that unit already in place.
                For Q = 0 To 9
                    If cBase(Q).Placed = True Then
                        If cBase(Q).StorageLocation = StorageLocations.SideTwo Then
                            If cBase(Q).OppositeIndex >= 0 Then
                                ' A side-two unit with an opposite copies that unit's location
                                ' exactly. The two overlap on screen, and the z-order pass below
                                ' decides which one is drawn in front.
                                cBase(Q).Location = cBase(cBase(Q).OppositeIndex).Location
                            Else
                                ' Without an opposite, the unit goes right after its PreviousIndex
                                ' unit. It uses the TOPPOINT last computed in the side-one pass,
                                ' not one from its own height.
                                baseLocation = New Point(cBase(cBase(Q).PreviousIndex).Right, TOPPOINT)
                                cBase(Q).Location = baseLocation
                            End If
                            ' LastCaseRightSideTwo takes the left edge, not the right, of the last
                            ' side-two unit visited.
                            LastCaseRightSideTwo = cBase(Q).Left
                        End If
                    End If
                Next
                ' Final pass over slots 0 to 9 shows each placed unit and stacks it. Units on
                ' workingOnLocation come to the front with SetAtBack False; all others go behind
                ' with SetAtBack True.
                For Q = 0 To 9
                    If cBase(Q).Placed = True Then
                        cBase(Q).Visible = True

                        If cBase(Q).StorageLocation <> workingOnLocation Then
                            cBase(Q).SetAtBack = True
                            cBase(Q).SendToBack()
                        Else
                            cBase(Q).SetAtBack = False
                            cBase(Q).BringToFront()
                        End If

                        ' The part number label and totals are refreshed per unit. TrueLength and
                        ' TotalBaseWidth are only added to here, never reset, so a unit 180 wide
                        ' adds 180 to TrueLength and 36 to TotalBaseWidth.
                        setPartNumberLbl(Q)

                        'Related to True Length
                        TrueLength = TrueLength + cBase(Q).Width
                        SetTrueLengthLabel()

                        TotalBaseWidth = TotalBaseWidth + (cBase(Q).Width / 5)

                        setTotalHeightLabel(Q)
                        pnlRoom.Invalidate()
                    End If
                Next
            Else
                ' In-line layout chains units left to right in walk order from LastCaseRight, so
                ' on the back side the highest slot is drawn leftmost. PreviousIndex is not
                ' consulted in this branch.
                For Q = jStart To jEnd Step AddValue

                    If cBase(Q).Placed = True Then
                        ' Same floor-line rule as back-to-back: each unit's top is BOTTOMPOINT
                        ' minus its own height.
                        TOPPOINT = BOTTOMPOINT - cBase(Q).Height
                        cBase(Q).Location = New Point(LastCaseRight, TOPPOINT)
                        cBase(Q).Visible = True
                        cBase(Q).BringToFront()

                        ' LastCaseRight is the running x position. Starting at 10 with widths 100
                        ' and 150, the first unit sits at 10 and the second at 110, leaving
                        ' LastCaseRight at 260.
                        LastCaseRight = cBase(Q).Right

                        setPartNumberLbl(Q)

                        'Related to True Length
                        TrueLength = TrueLength + cBase(Q).Width
                        SetTrueLengthLabel()

                        ' 02/27/2012
                        ' Removed 'span' related code.  Not working and not needed.  SetTotalHeightLabel can be moved out of if.
                        TotalBaseWidth = TotalBaseWidth + (cBase(Q).Width / 5)
                        ' setTotalHeightLabel and the room invalidate run once per placed unit, so
                        ' pnlRoom is marked for repaint after each unit is added.
                        setTotalHeightLabel(Q)
                        pnlRoom.Invalidate()
                    End If
                Next
            End If

            ' 02/28/2012
            ' Moved Filler code out of nested if.
            For u = 0 To 1
                ' Filler panels 0 and 1 take their Gap straight from the file text, keyed GAP_0
                ' and GAP_1.
                cFillerPanel(u).Gap = cmm.INI_Read("Filler Panel Info", "GAP_" & u.ToString, fileName)
            Next u


        End If

        '-------------------------Load Storage Top Infomation-----------------------------------------------------------------------------------------
        ' Last Performed changes 2/10/12
        ' Load Storage Top Information, just like loading the base units, we open the ini file and look for a names.
        ' if the files do not contain this information by default the program leaves this sections empty. 
        ' Arugments inside of this section are as followed:
        '   cmm.INI_Read(SECTION, VALUE NAME, FILE PATH/FILENAME
        '
        '-------------------------------------------------------------------------------------------------------------------------------------------------
        ' Get the amount of Storage top objects we need created. 
        storageTopCount = cmm.INI_Read("Storage Top Info", "Storage Top Count", fileName)

        ' Every slot the save can write is read, since removing an earlier one leaves its slot
        ' empty, and a slot not saved as placed is skipped.
        For k = 0 To 9
            ' Storage tops are loaded after the bases because each top copies inTheMeddle,
            ' BeforeShort, BeforeTall, StorageLocation and its position from
            ' cBase(FirstBaseIndex).
            With cStorageTop(k)

                ' Reading from the Ini file to assign information to the Storage Top Objects
                .Placed = cmm.ConvertStrToBool(cmm.INI_Read("Storage Top Info", "Placed_" & k.ToString, fileName))
                ' Continue For leaves all other properties of an unplaced top slot as they were.
                If Not .Placed Then Continue For

                ' Top width goes through ConvertStorageWidth_Str_BW, the same converter used for
                ' base widths.
                .TopWidth = ConvertStorageWidth_Str_BW(cmm.INI_Read("Storage Top Info", "Width_" & k.ToString, fileName))

                .FirstBaseIndex = cmm.ConvertStrToInt(cmm.INI_Read("Storage Top Info", "firstBaseIndex_" & k.ToString, fileName))

                .Partnumber = cmm.INI_Read("Storage Top Info", "Partnumber_" & k.ToString, fileName)

                ' The file keeps no edgeband or core. They are the part number's last two letters
                ' (J or K, S or G), as StorageTopPartnumber writes them.
                If Strings.Right(.Partnumber, 2).StartsWith("K") Then .Edgeband = BaseUnitTop.EdgebandOptions.Wood Else .Edgeband = BaseUnitTop.EdgebandOptions.Steel
                ' For a part number ending KG, Right(2) is KG and starts with K, giving Wood, and
                ' Right(1) is G, giving Green. One ending JS gives Steel and Standard. Any other
                ' ending falls into the Else branches, so it also gives Steel and Standard.
                If Strings.Right(.Partnumber, 1) = "G" Then .Core = BaseUnitTop.CoreOptions.Green Else .Core = BaseUnitTop.CoreOptions.Standard

                ' These values are copied from the first base rather than read from the file, so
                ' FirstBaseIndex must be read first and that base must already be loaded.
                .inTheMeddle = cBase(.FirstBaseIndex).inTheMeddle

                .Span = cmm.ConvertStrToInt(cmm.INI_Read("Storage Top Info", "Span_" & k.ToString, fileName))

                ' LAST MODIFIED 2/10/2012
                .hasStanchionKit = cmm.ConvertStrToBool(cmm.INI_Read("Storage Top Info", "hasStanchionKit_" & k.ToString, fileName))


                .IsLastCase = cmm.ConvertStrToBool(cmm.INI_Read("Storage Top Info", "IsLastCase_" & k.ToString, fileName))

                ' Last Modified 2/10/2012
                .Material = cmm.ConvertStrToInt(cmm.INI_Read("Storage Top Info", "Material_" & k.ToString, fileName))

                ' Last Modified 2/10/2012
                .BeforeShort = cBase(.FirstBaseIndex).BeforeShort
                .BeforeTall = cBase(.FirstBaseIndex).BeforeTall

                ' Last Modifed 2/22/2012
                .StorageLocation = cBase(.FirstBaseIndex).StorageLocation

                ' Last Modifed 2/10/2012
                For i = 0 To 3
                    ' Four span slots are read under keys spaneBaseIndex_k_i, so top 1 reads
                    ' spaneBaseIndex_1_0 to spaneBaseIndex_1_3.
                    .spanBaseIndex(i) = cmm.ConvertStrToInt(cmm.INI_Read("Storage Top Info", "spaneBaseIndex_" & k & "_" & i.ToString(), fileName))
                Next i

                .Parent = pnlRoom

                ' The top is left-aligned with its first base and sits one pixel above it: base
                ' Top 250 and top Height 20 give Top 229. This relies on the base layout pass
                ' having already moved that base.
                .Location = New Point(cBase(.FirstBaseIndex).Left, cBase(.FirstBaseIndex).Top - .Height - 1)

                ' LAST MODIFIED 2/1/2012
                .Complete = cmm.ConvertStrToBool(cmm.INI_Read("Storage Top Info", "Complete_" & k.ToString, fileName))

                ' LAST MODIFIED 2/1/2012
                .ON_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Storage Top Info", "ONCounter_" & k.ToString, fileName))
                ' Option tables follow the base pattern in the Storage Top Info section. Zero
                ' counters read no entries and leave the icon incomplete.
                .GTable_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Storage Top Info", "GtableCounter_" & k.ToString, fileName))


                ' LAST MODIFIED 2/10/2012
                ' MISSING INFORMATION - Program isnt reading old files. Solution was add a SIFData string to reconstitute 
                ' options in the old files.
                ' Lines 709 - 728 in the LoadStorage.vb adds older topstorage narratives to the new format.
                .sifData.PD = cmm.INI_Read("Storage Top Info", "PD_" & k.ToString, fileName)
                .sifData.PL = cmm.INI_Read("Storage Top Info", "PL_" & k.ToString, fileName)
                .sifData.WT = cmm.INI_Read("Storage Top Info", "WT_" & k.ToString, fileName)
                .sifData.PZ = cmm.INI_Read("Storage Top Info", "PZ_" & k.ToString, fileName)
                .sifData.IM = cmm.INI_Read("Storage Top Info", "IM_" & k.ToString, fileName)
                .sifData.CG = cmm.INI_Read("Storage Top Info", "CG_" & k.ToString, fileName)
                .sifData.VO = cmm.INI_Read("Storage Top Info", "VO_" & k.ToString, fileName)

                ' Option tables - Check to see if they exist, and if they do then we need to reconstitute them so
                ' So we get the values back we saved. 
                 If .GTable_Counter > 0 Then
                    ' Per-table counts are keyed top_table_ONGtableCounter, for example
                    ' 3_1_ONGtableCounter for top 3, and fill from index 1.
                    ReDim .ON_Level(.GTable_Counter)

                    For i = 1 To .GTable_Counter
                        .ON_Level(i) = cmm.ConvertStrToInt(cmm.INI_Read("Storage Top Info", k & "_" & i & "_" & "ONGtableCounter", fileName))
                    Next i
                End If


                ' LAST MODIFIED 2/10/2012
                ' EXPLAIN OPTION 
                ' If the counter exist lets reconsitute the values we saved and store them in the arrays (ONs(x,y), ODs(x,y), OGs(x,y), OLs(x,y))
                If .ON_Counter > 0 Then
                    ' ReDim replaces any option arrays the top held before, so the arrays contain
                    ' only this file's entries.
                    ReDim .sifData.ONs(.GTable_Counter, .ON_Counter)
                    ReDim .sifData.ODs(.GTable_Counter, .ON_Counter)
                    ReDim .sifData.OGs(.GTable_Counter, .ON_Counter)
                    ReDim .sifData.OLs(.GTable_Counter, .ON_Counter)
                    ' Reconstitue by stepping through seeing if values exist and add them to the information string (Options/OptionDescriptions)
                    For i = 1 To .GTable_Counter
                        For ii = 1 To .ON_Level(i)

                            .sifData.ONs(i, ii) = cmm.INI_Read("Storage Top Info", k & "_" & i & "_" & ii & "_" & "ON", fileName)
                            .sifData.ODs(i, ii) = cmm.INI_Read("Storage Top Info", k & "_" & i & "_" & ii & "_" & "OD", fileName)
                            ' Options text is appended to the top's current Options value, with
                            ' one trailing space after each entry.
                            .Options = .Options & .sifData.ONs(i, ii) & " "
                            .OptionDescriptions = .OptionDescriptions & .sifData.ODs(i, ii) & " "

                            ' LAST MODIFIED 2/10/2012
                            ' NOT ORIGINAL, ALAMODED FOR OPTION IMAGE.
                            .sifData.OGs(i, ii) = cmm.INI_Read("Storage Top Info", k & "_" & i & "_" & ii & "_" & "OG", fileName)
                            .sifData.OLs(i, ii) = cmm.INI_Read("Storage Top Info", k & "_" & i & "_" & ii & "_" & "OL", fileName)
                        Next ii
                    Next i

                    ' Update the completeness option with a Green Check if all sections have been addressed. 
                    If .Complete = True Then
                        picOptionBaseTop(k).Image = My.Resources.Complete
                    Else
                        picOptionBaseTop(k).Image = My.Resources.Incomplete
                    End If
                Else

                    ' A top with no option entries always shows the incomplete icon, whatever
                    ' Complete says.
                    picOptionBaseTop(k).Image = My.Resources.Incomplete
                End If

                ' The top is shown and repainted before its z-order is set. The whole room is then
                ' refreshed at the end of each placed slot.
                .Visible = True
                .Refresh()

                'vars are not save to file, set them here 
                If AppPlanningModel = PlanningModel.InLine Then
                    ' In the in-line model every top is brought to the front and its label is
                    ' placed with True. Only back-to-back tops depend on workingOnLocation.
                    .BringToFront()
                    .SetAtBack = False
                    setStorageTopPartnumberLocation(k, True)
                Else
                    ' A back-to-back top whose side is not workingOnLocation goes behind with
                    ' SetAtBack True, and its part number label is placed with False.
                    If .StorageLocation <> workingOnLocation Then
                        .SetAtBack = True
                        .SendToBack()
                        setStorageTopPartnumberLocation(k, False)
                    Else
                        setStorageTopPartnumberLocation(k, True)
                        .SetAtBack = False
                        .BringToFront()
                    End If
                End If

                ' pnlRoom.Refresh repaints at once for each placed top, whereas the base passes
                ' only invalidate.
                pnlRoom.Refresh()
            End With
        Next

        '-------------------------Load Stanchion kit Infomation-----------------------------------------------------------------------------------------
        ' Last Performed changes 2/10/12
        '-------------------------------------------------------------------------------------------------------------------------------------------------
        ' Get the amount of Stanchion Kits created and need to be loaded.
        stanchionKitCount = cmm.ConvertStrToInt(cmm.INI_Read("Stanchion Kits", "Stanchon Kits Count", fileName))
        ' Every slot the save can write is read, since removing an earlier one leaves its slot
        ' empty, and a slot not saved as placed is skipped.
        For k = 0 To 30
            ' Stanchion kits use 31 slots, 0 to 30. They load after bases and tops because their
            ' vertical stack starts from the base top and StorageTopHeight.
            With cStanchionKit(k)
                ' Reading from the Ini file to assign information to the Stanchon Kit Objects
                .Placed = cmm.ConvertStrToBool(cmm.INI_Read("Stanchion Kits", "Placed_" & k.ToString, fileName))
                If Not .Placed Then Continue For
                ' Index is recorded only for placed kits and always equals the slot k.
                .Index = k
                .kitWidth = ConvertStorageWidth_Str_BW(cmm.INI_Read("Stanchion Kits", "Width_" & k.ToString, fileName))
                ' Level selects which of the three stacking rules sets the kit's Top below.
                .Level = cmm.ConvertStrToInt(cmm.INI_Read("Stanchion Kits", "Level_" & k.ToString, fileName))


                'Last Modified 2/20/12, add sliding pull  attcment selection
                str_WW = cmm.INI_Read("Stanchion Kits", "FacingFront_" & k.ToString, fileName)
                ' A missing FacingFront entry defaults to True. A present one is assigned as text
                ' and converted implicitly to the property's type.
                If str_WW <> "" Then
                    .FacingFront = str_WW
                Else
                    .FacingFront = True
                End If

                ' Kit height goes through ConvertStanchionHeight_Str_SH, while the width above
                ' uses the shared storage width converter.
                .KitHeight = ConvertStanchionHeight_Str_SH(cmm.INI_Read("Stanchion Kits", "Height_" & k.ToString, fileName))
                .Configuration = cmm.ConvertStrToInt(cmm.INI_Read("Stanchion Kits", "Configuration_" & k.ToString, fileName))
                .AccessoryFunctionality = cmm.ConvertStrToInt(cmm.INI_Read("Stanchion Kits", "Accessory_" & k.ToString, fileName))
                .Orientation = cmm.ConvertStrToInt(cmm.INI_Read("Stanchion Kits", "Orientation_" & k.ToString, fileName))

                ' Last Modified 2/10/2012
                .inTheMeddle = cmm.ConvertStrToBool(cmm.INI_Read("Stanchion Kits", "inTheMeddle_" & k.ToString, fileName))
                .BeforeTall = cmm.ConvertStrToBool(cmm.INI_Read("Stanchion Kits", "BeforeTall_" & k.ToString, fileName))
                .BeforeShort = cmm.ConvertStrToBool(cmm.INI_Read("Stanchion Kits", "BeforeShort_" & k.ToString, fileName))
                ' Last Modified 2/10/2012

                .hasHutchShelf = cmm.ConvertStrToBool(cmm.INI_Read("Stanchion Kits", "hasHutchshelf_" & k.ToString, fileName))
                .HutchShelfIndex = cmm.ConvertStrToInt(cmm.INI_Read("Stanchion Kits", "HutchshelfIndex_" & k.ToString, fileName))

                .hasOverhead = cmm.ConvertStrToBool(cmm.INI_Read("Stanchion Kits", "hasOverhead_" & k.ToString, fileName))
                .overheadIndex = cmm.ConvertStrToInt(cmm.INI_Read("Stanchion Kits", "overheadIdex_" & k.ToString, fileName))

                .Span = cmm.ConvertStrToInt(cmm.INI_Read("Stanchion Kits", "Span_" & k.ToString, fileName))

                For i = 0 To 3
                    ' Four span slots are read under keys spanBaseIndex_k_i, for example
                    ' spanBaseIndex_5_0 to spanBaseIndex_5_3 for kit 5.
                    .spanBaseIndex(i) = cmm.ConvertStrToInt(cmm.INI_Read("Stanchion Kits", "spanBaseIndex_" & k.ToString & "_" & i.ToString(), fileName))
                Next i

                ' 02/15/2012
                ' Performed change to reset stanchion kit storage location to the bases storange location
                .FirstBaseIndex = cmm.ConvertStrToInt(cmm.INI_Read("Stanchion Kits", "firstBaseIndex_" & k.ToString, fileName))

                ' StorageLocation is taken from the first base, not from the file, so the kit
                ' always ends up on its base's side.
                .StorageLocation = cBase(.FirstBaseIndex).StorageLocation
                ' 02/15/2012
                ' End of performed change to reset stanchion kit storage location to the bases storange location

                ' LAST MODIFIED 2/1/2012
                .Parent = pnlRoom

                ' Last Modified 2/10/2012
                .Left = cBase(.FirstBaseIndex).Left

                ' Stacking by Level: level 1 or below sits above the storage top with one pixel
                ' clear. With base Top 250, StorageTopHeight 20 and kit Height 100, the kit's Top
                ' is 129.
                If .Level <= 1 Then
                    .Top = cBase(.FirstBaseIndex).Top - StorageTopHeight - 1 - .Height
                ElseIf .Level = 2 Then
                    ' Level 2 sits one hutch shelf height above the kit named in the base's
                    ' StanchionKitsIndex(1). With that kit at 129, HutchShelfHeight 10 and Height
                    ' 100, the Top is 19. That kit's Top is only set already if its slot number is
                    ' lower than k.
                    .Top = cStanchionKit(cBase(.FirstBaseIndex).StanchionKitsIndex(1)).Top - HutchShelfHeight - .Height
                Else
                    ' Level 3 and above stack the same way on the kit in StanchionKitsIndex(2).
                    .Top = cStanchionKit(cBase(.FirstBaseIndex).StanchionKitsIndex(2)).Top - HutchShelfHeight - .Height
                End If

                ' Last Modifed 2/10/2012
                ' Is not a one time entry count as it needs to be reconstituted as its required
                ' to display in the tooltip information in the bases.Tooltip.Default = tkText(k, TKTYPE_STCHK)
                .Partnumber = StanchionKitsPartnumber(k)

                ' LAST MODIFIED 2/1/2012
                .Complete = cmm.ConvertStrToBool(cmm.INI_Read("Stanchion Kits", "Complete_" & k.ToString, fileName))

                ' LAST MODIFIED 2/1/2012
                .ON_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Stanchion Kits", "ONCounter_" & k.ToString, fileName))
                ' Unlike tops, hutch shelves and overheads, a kit's part number is not read from
                ' the file; StanchionKitsPartnumber(k) computes it after the fields above are
                ' loaded.
                .GTable_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Stanchion Kits", "GtableCounter_" & k.ToString, fileName))


                ' LAST MODIFIED 2/10/2012
                .sifData.PD = cmm.INI_Read("Stanchion Kits", "PD_" & k.ToString, fileName)
                .sifData.PL = cmm.INI_Read("Stanchion Kits", "PL_" & k.ToString, fileName)
                .sifData.WT = cmm.INI_Read("Stanchion Kits", "WT_" & k.ToString, fileName)
                .sifData.PZ = cmm.INI_Read("Stanchion Kits", "PZ_" & k.ToString, fileName)
                .sifData.IM = cmm.INI_Read("Stanchion Kits", "IM_" & k.ToString, fileName)
                .sifData.CG = cmm.INI_Read("Stanchion Kits", "CG_" & k.ToString, fileName)
                .sifData.VO = cmm.INI_Read("Stanchion Kits", "VO_" & k.ToString, fileName)

                ' Option tables - Check to see if they exist, and if they do then we need to reconstitute them so
                ' So we get the values back we saved. 
                 If .GTable_Counter > 0 Then
                    ReDim .ON_Level(.GTable_Counter)

                    For i = 1 To .GTable_Counter
                        .ON_Level(i) = cmm.ConvertStrToInt(cmm.INI_Read("Stanchion Kits", k & "_" & i & "_" & "ONGtableCounter", fileName))
                    Next i
                End If


                ' LAST MODIFIED 2/10/2012
                ' EXPLAIN OPTION 
                ' If the counter exist lets reconsitute the values we saved and store them in the arrays (ONs(x,y), ODs(x,y), OGs(x,y), OLs(x,y))
                If .ON_Counter > 0 Then
                    ' Kit option arrays are rebuilt from Stanchion Kits keys such as 5_1_2_ON for
                    ' kit 5, table 1, entry 2, and Options grows with a trailing space per entry.
                    ReDim .sifData.ONs(.GTable_Counter, .ON_Counter)
                    ReDim .sifData.ODs(.GTable_Counter, .ON_Counter)
                    ReDim .sifData.OGs(.GTable_Counter, .ON_Counter)
                    ReDim .sifData.OLs(.GTable_Counter, .ON_Counter)
                    ' Reconstitue by stepping through seeing if values exist and add them to the information string (Options/OptionDescriptions)
                    For i = 1 To .GTable_Counter
                        For ii = 1 To .ON_Level(i)

                            .sifData.ONs(i, ii) = cmm.INI_Read("Stanchion Kits", k & "_" & i & "_" & ii & "_" & "ON", fileName)
                            .sifData.ODs(i, ii) = cmm.INI_Read("Stanchion Kits", k & "_" & i & "_" & ii & "_" & "OD", fileName)
                            .Options = .Options & .sifData.ONs(i, ii) & " "
                            .OptionDescriptions = .OptionDescriptions & .sifData.ODs(i, ii) & " "

                            ' LAST MODIFIED 2/10/2012
                            ' NOT ORIGINAL, ALAMODED FOR OPTION IMAGE.
                            .sifData.OGs(i, ii) = cmm.INI_Read("Stanchion Kits", k & "_" & i & "_" & ii & "_" & "OG", fileName)
                            .sifData.OLs(i, ii) = cmm.INI_Read("Stanchion Kits", k & "_" & i & "_" & ii & "_" & "OL", fileName)
                        Next ii
                    Next i

                    ' Update the completeness option with a Green Check if all sections have been addressed. 
                    If .Complete = True Then
                        picOptionStanchionKit(k).Image = My.Resources.Complete
                    Else
                        picOptionStanchionKit(k).Image = My.Resources.Incomplete
                    End If
                Else

                    ' A kit with ON_Counter 0 always shows the incomplete icon.
                    picOptionStanchionKit(k).Image = My.Resources.Incomplete
                End If

                ' Z-order follows the rule used for tops: in-line kits always come to the front,
                ' and back-to-back kits go behind unless their side is workingOnLocation.
                If AppPlanningModel = PlanningModel.InLine Then
                    .BringToFront()
                    .SetAtBack = False
                    SetStanchionKitPartnumberLocation(k, True)

                Else
                    If .StorageLocation <> workingOnLocation Then
                        .SetAtBack = True
                        .SendToBack()
                        SetStanchionKitPartnumberLocation(k, False)
                    Else
                        SetStanchionKitPartnumberLocation(k, True)
                        .SetAtBack = False
                        .BringToFront()
                    End If
                End If
                .Refresh()
                .Visible = True
            End With

        Next

        '------------------------- Load Hutchshelf information ---------------------------------------------------------------------------------------
        ' Last Performed changes 2/14/12
        ' Get the amount of Hutch Shelves created and need to be loaded.
        HutchShelfCount = cmm.ConvertStrToInt(cmm.INI_Read("Hutchshelf", "Hutchshelf Count", fileName))
        ' Every slot the save can write is read, since removing an earlier one leaves its slot
        ' empty, and a slot not saved as placed is skipped.
        For k = 0 To 30
            ' Hutch shelves come after stanchion kits because each one takes its side and its
            ' position from cStanchionKit(StanchionKitIndex).
            With cHutchShelf(k)
                ' Reading from the Ini file to assign information to the Hutch Shelf Objects
                .Placed = cmm.ConvertStrToBool(cmm.INI_Read("Hutchshelf", "Placed_" & k.ToString, fileName))
                If Not .Placed Then Continue For
                ' Unlike tops, shelves read their own inTheMeddle, BeforeShort and BeforeTall from
                ' the file instead of copying them from a base.
                .HutchWidth = ConvertStorageWidth_Str_BW(cmm.INI_Read("Hutchshelf", "Width_" & k.ToString, fileName))
                .Partnumber = cmm.INI_Read("Hutchshelf", "Partnumber_" & k.ToString, fileName)
                .inTheMeddle = cmm.ConvertStrToBool(cmm.INI_Read("Hutchshelf", "inTheMeddle_" & k.ToString, fileName))
                .IsLastCase = cmm.ConvertStrToBool(cmm.INI_Read("Hutchshelf", "IsLastCase_" & k.ToString, fileName))
                .Material = cmm.ConvertStrToInt(cmm.INI_Read("Hutchshelf", "Material_" & k.ToString, fileName))
                .BeforeShort = cmm.ConvertStrToBool(cmm.INI_Read("Hutchshelf", "BeforeShort_" & k.ToString, fileName))
                .BeforeTall = cmm.ConvertStrToBool(cmm.INI_Read("Hutchshelf", "BeforeTall_" & k.ToString, fileName))
                .FirstBaseIndex = cmm.ConvertStrToInt(cmm.INI_Read("Hutchshelf", "FirstBaseIndex_" & k.ToString, fileName))
                ' StanchionKitIndex must name a kit loaded above; the shelf's StorageLocation
                ' comes from that kit rather than from FirstBaseIndex.
                .StanchionKitIndex = cmm.ConvertStrToInt(cmm.INI_Read("Hutchshelf", "StanchionKitIndex_" & k.ToString, fileName))
                ' CHECK/Fixed old Builder iFeature.
                .StorageLocation = cStanchionKit(.StanchionKitIndex).StorageLocation

                .Level = cmm.ConvertStrToInt(cmm.INI_Read("Hutchshelf", "Level_" & k.ToString, fileName))

                .Parent = pnlRoom
                .Left = cStanchionKit(.StanchionKitIndex).Left
                .Index = k
                ' The shelf is left-aligned with its kit and sits directly on it with no gap: kit
                ' Top 129 and shelf Height 10 give Top 119.
                .Top = cStanchionKit(.StanchionKitIndex).Top - .Height
                ' LAST MODIFIED 2/1/2012
                .Complete = cmm.ConvertStrToBool(cmm.INI_Read("Hutchshelf", "Complete_" & k.ToString, fileName))

                ' LAST MODIFIED 2/1/2012
                .ON_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Hutchshelf", "ONCounter_" & k.ToString, fileName))
                .GTable_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Hutchshelf", "GtableCounter_" & k.ToString, fileName))


                ' LAST MODIFIED 2/10/2012
                .sifData.PD = cmm.INI_Read("Hutchshelf", "PD_" & k.ToString, fileName)
                .sifData.PL = cmm.INI_Read("Hutchshelf", "PL_" & k.ToString, fileName)
                .sifData.WT = cmm.INI_Read("Hutchshelf", "WT_" & k.ToString, fileName)
                .sifData.PZ = cmm.INI_Read("Hutchshelf", "PZ_" & k.ToString, fileName)
                .sifData.IM = cmm.INI_Read("Hutchshelf", "IM_" & k.ToString, fileName)
                .sifData.CG = cmm.INI_Read("Hutchshelf", "CG_" & k.ToString, fileName)
                .sifData.VO = cmm.INI_Read("Hutchshelf", "VO_" & k.ToString, fileName)

                ' Option tables - Check to see if they exist, and if they do then we need to reconstitute them so
                ' So we get the values back we saved. 
                If .GTable_Counter > 0 Then
                    ReDim .ON_Level(.GTable_Counter)

                    For i = 1 To .GTable_Counter
                        .ON_Level(i) = cmm.ConvertStrToInt(cmm.INI_Read("Hutchshelf", k & "_" & i & "_" & "ONGtableCounter", fileName))
                    Next i
                End If


                ' LAST MODIFIED 2/10/2012
                ' EXPLAIN OPTION 
                ' If the counter exist lets reconsitute the values we saved and store them in the arrays (ONs(x,y), ODs(x,y), OGs(x,y), OLs(x,y))
                If .ON_Counter > 0 Then
                    ReDim .sifData.ONs(.GTable_Counter, .ON_Counter)
                    ReDim .sifData.ODs(.GTable_Counter, .ON_Counter)
                    ReDim .sifData.OGs(.GTable_Counter, .ON_Counter)
                    ReDim .sifData.OLs(.GTable_Counter, .ON_Counter)
                    ' Reconstitue by stepping through seeing if values exist and add them to the information string (Options/OptionDescriptions)
                    For i = 1 To .GTable_Counter
                        For ii = 1 To .ON_Level(i)
                            .sifData.ONs(i, ii) = cmm.INI_Read("Hutchshelf", k & "_" & i & "_" & ii & "_" & "ON", fileName)
                            .sifData.ODs(i, ii) = cmm.INI_Read("Hutchshelf", k & "_" & i & "_" & ii & "_" & "OD", fileName)
                            ' cHutchShelf(k) is the same object as the With target, so this
                            ' appends to the shelf's own Options text.
                            .Options = .Options & cHutchShelf(k).sifData.ONs(i, ii) & " "
                            .OptionDescriptions = .OptionDescriptions & cHutchShelf(k).sifData.ODs(i, ii) & " "

                            ' LAST MODIFIED 2/10/2012
                            ' NOT ORIGINAL, ALAMODED FOR OPTION IMAGE.
                            .sifData.OGs(i, ii) = cmm.INI_Read("Hutchshelf", k & "_" & i & "_" & ii & "_" & "OG", fileName)
                            .sifData.OLs(i, ii) = cmm.INI_Read("Hutchshelf", k & "_" & i & "_" & ii & "_" & "OL", fileName)
                        Next ii
                    Next i
                    ' Update the completeness option with a Green Check if all sections have been addressed. 
                    If .Complete = True Then
                        picOptionHutchshelf(k).Image = My.Resources.Complete
                    Else
                        picOptionHutchshelf(k).Image = My.Resources.Incomplete
                    End If
                Else

                    ' A shelf with no option entries always shows the incomplete icon.
                    picOptionHutchshelf(k).Image = My.Resources.Incomplete
                End If

                ' Same in-line and back-to-back z-order rule as the kits, with
                ' SetHutchShelfPartnumberLocation placing the label.
                If AppPlanningModel = PlanningModel.InLine Then
                    .BringToFront()
                    .SetAtBack = False
                    SetHutchShelfPartnumberLocation(k, True)

                Else
                    If .StorageLocation <> workingOnLocation Then
                        .SetAtBack = True
                        .SendToBack()
                        SetHutchShelfPartnumberLocation(k, False)
                    Else
                        .SetAtBack = False
                        .BringToFront()
                        SetHutchShelfPartnumberLocation(k, True)
                    End If
                End If

                ' Invalidate followed by Refresh forces the shelf to repaint at once.
                .Visible = True
                .Invalidate()
                .Refresh()
            End With
        Next

        '------------------------- Load Overhead information -----------------------------------------------------------------------------------------
        ' Last Performed changes 2/14
        ' Get the amount of Overhead objects created and need to be loaded.
        OverheadCount = cmm.ConvertStrToInt(cmm.INI_Read("Overhead", "Overhead count", fileName))
        ' Every slot the save can write is read, since removing an earlier one leaves its slot
        ' empty, and a slot not saved as placed is skipped.
        For k = 0 To 9
            ' Overheads load last because they copy StorageLocation and FacingFront from their
            ' base and take their position from their stanchion kit.
            With cOverhead(k)
                ' Reading from the Ini file to assign information to the Overhead Objects
                .Placed = cmm.ConvertStrToBool(cmm.INI_Read("Overhead", "Placed_" & k.ToString, fileName))
                If Not .Placed Then Continue For
                ' Unit, door and surface values are integer codes read from the Overhead section;
                ' note that the DoorSliding_ key is stored in .Sliding.
                .Unit = cmm.ConvertStrToInt(cmm.INI_Read("Overhead", "Unit_" & k.ToString, fileName))
                .OverHeadWidth = ConvertStorageWidth_Str_BW(cmm.INI_Read("Overhead", "Width_" & k.ToString, fileName))
                .Partnumber = cmm.INI_Read("Overhead", "Partnumber_" & k.ToString, fileName)
                .inTheMeddle = cmm.ConvertStrToBool(cmm.INI_Read("Overhead", "inTheMeddle_" & k.ToString, fileName))
                .OpenLocation = cmm.ConvertStrToInt(cmm.INI_Read("Overhead", "OpenLocation_" & k.ToString, fileName))
                .IsLastCase = cmm.ConvertStrToBool(cmm.INI_Read("Overhead", "isLastCase_" & k.ToString, fileName))
                .DoorMaterial = cmm.ConvertStrToInt(cmm.INI_Read("Overhead", "DoorMaterial_" & k.ToString, fileName))
                .Sliding = cmm.ConvertStrToInt(cmm.INI_Read("Overhead", "DoorSliding_" & k.ToString, fileName))
                .DoorLock = cmm.ConvertStrToInt(cmm.INI_Read("Overhead", "DoorLock_" & k.ToString, fileName))

                'Final checklist
                .CaseSurfaceMaterial = cmm.ConvertStrToInt(cmm.INI_Read("Overhead", "SurfaceMaterial_" & k.ToString, fileName))


                .BeforeShort = cmm.ConvertStrToBool(cmm.INI_Read("Overhead", "BeforeShort_" & k.ToString, fileName))
                .BeforeTall = cmm.ConvertStrToBool(cmm.INI_Read("Overhead", "BeforeTall_" & k.ToString, fileName))
                .FirstBaseIndex = cmm.ConvertStrToInt(cmm.INI_Read("Overhead", "firstBaseIndex_" & k.ToString, fileName))
                .StanchionKitIndex = cmm.ConvertStrToInt(cmm.INI_Read("Overhead", "stanchionkitIndex_" & k.ToString, fileName))
                ' The side comes from cBase(FirstBaseIndex) and the position from
                ' cStanchionKit(StanchionKitIndex), so both indexes must name slots loaded
                ' earlier.
                .StorageLocation = cBase(.FirstBaseIndex).StorageLocation
                .Parent = pnlRoom
                .Left = cStanchionKit(.StanchionKitIndex).Left
                .Index = k
                ' The overhead sits flush on its kit, left-aligned with it: kit Top 129 and
                ' overhead Height 60 give Top 69.
                .Top = cStanchionKit(.StanchionKitIndex).Top - .Height
                .FacingFront = cBase(.FirstBaseIndex).FacingFront
                ' LAST MODIFIED 2/1/2012
                .Complete = cmm.ConvertStrToBool(cmm.INI_Read("Overhead", "Complete_" & k.ToString, fileName))

                ' LAST MODIFIED 2/1/2012
                .ON_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Overhead", "ONCounter_" & k.ToString, fileName))
                .GTable_Counter = cmm.ConvertStrToInt(cmm.INI_Read("Overhead", "GtableCounter_" & k.ToString, fileName))


                ' LAST MODIFIED 2/10/2012
                .sifData.PD = cmm.INI_Read("Overhead", "PD_" & k.ToString, fileName)
                .sifData.PL = cmm.INI_Read("Overhead", "PL_" & k.ToString, fileName)
                .sifData.WT = cmm.INI_Read("Overhead", "WT_" & k.ToString, fileName)
                .sifData.PZ = cmm.INI_Read("Overhead", "PZ_" & k.ToString, fileName)
                .sifData.IM = cmm.INI_Read("Overhead", "IM_" & k.ToString, fileName)
                .sifData.CG = cmm.INI_Read("Overhead", "CG_" & k.ToString, fileName)
                .sifData.VO = cmm.INI_Read("Overhead", "VO_" & k.ToString, fileName)

                ' Option tables - Check to see if they exist, and if they do then we need to reconstitute them so
                ' So we get the values back we saved. 
                If .GTable_Counter > 0 Then
                    ReDim .ON_Level(.GTable_Counter)

                    For i = 1 To .GTable_Counter
                        .ON_Level(i) = cmm.ConvertStrToInt(cmm.INI_Read("Overhead", k & "_" & i & "_" & "ONGtableCounter", fileName))
                    Next i
                End If


                ' LAST MODIFIED 2/10/2012
                ' EXPLAIN OPTION 
                ' If the counter exist lets reconsitute the values we saved and store them in the arrays (ONs(x,y), ODs(x,y), OGs(x,y), OLs(x,y))
                If .ON_Counter > 0 Then
                    ReDim .sifData.ONs(.GTable_Counter, .ON_Counter)
                    ReDim .sifData.ODs(.GTable_Counter, .ON_Counter)
                    ReDim .sifData.OGs(.GTable_Counter, .ON_Counter)
                    ReDim .sifData.OLs(.GTable_Counter, .ON_Counter)
                    ' Reconstitue by stepping through seeing if values exist and add them to the information string (Options/OptionDescriptions)
                    For i = 1 To .GTable_Counter
                        For ii = 1 To .ON_Level(i)
                            .sifData.ONs(i, ii) = cmm.INI_Read("Overhead", k & "_" & i & "_" & ii & "_" & "ON", fileName)
                            .sifData.ODs(i, ii) = cmm.INI_Read("Overhead", k & "_" & i & "_" & ii & "_" & "OD", fileName)
                            ' cOverhead(k) is the With target, so Options and OptionDescriptions
                            ' grow on this overhead.
                            .Options = .Options & cOverhead(k).sifData.ONs(i, ii) & " "
                            .OptionDescriptions = .OptionDescriptions & cOverhead(k).sifData.ODs(i, ii) & " "

                            ' LAST MODIFIED 2/10/2012
                            ' NOT ORIGINAL, ALAMODED FOR OPTION IMAGE.
                            .sifData.OGs(i, ii) = cmm.INI_Read("Overhead", k & "_" & i & "_" & ii & "_" & "OG", fileName)
                            .sifData.OLs(i, ii) = cmm.INI_Read("Overhead", k & "_" & i & "_" & ii & "_" & "OL", fileName)
                        Next ii
                    Next i
                    ' Update the completeness option with a Green Check if all sections have been addressed. 
                    If .Complete = True Then
                        picOptionOverhead(k).Image = My.Resources.Complete
                    Else
                        picOptionOverhead(k).Image = My.Resources.Incomplete
                    End If
                Else

                    ' An overhead with no option entries always shows the incomplete icon.
                    picOptionOverhead(k).Image = My.Resources.Incomplete
                End If

                ' Same z-order rule as kits and shelves: in-line overheads always come to the
                ' front, and back-to-back overheads go behind unless their side is
                ' workingOnLocation.
                If AppPlanningModel = PlanningModel.InLine Then
                    .BringToFront()
                    .SetAtBack = False
                    SetOverheadPartnumberLocation(k, True)

                Else
                    If .StorageLocation <> workingOnLocation Then
                        .SetAtBack = True
                        .SendToBack()
                        SetOverheadPartnumberLocation(k, False)
                    Else
                        .SetAtBack = False
                        .BringToFront()
                        SetOverheadPartnumberLocation(k, True)
                    End If
                End If
                .Visible = True
                .Invalidate()
                .Refresh()
            End With
        Next

        ' The attachment check runs only after every section is loaded, so it sees bases, tops,
        ' kits, shelves and overheads in place.
        CheckBaseUnitAttachment(False)

        ' The model radio button is set from the loaded AppPlanningModel once all parts are
        ' loaded.
        If AppPlanningModel = PlanningModel.InLine Then
            optInLine.Checked = True
        Else
            optBackToBack.Checked = True
        End If

        '-----------------------------------------------------------------------
        If boolShowTopView = True Then
            ' The top view and both filler panels are shown only when boolShowTopView is already
            ' set on the form; this method does not read it from the file.
            ShowTopView()

            cFillerPanel(0).Visible = True
            cFillerPanel(1).Visible = True
        End If

        ' newType False and FileOpened True mark the form as holding an opened file. The types
        ' list is then highlighted with StorageTypeName.
        newType = False
        FileOpened = True

        '7/5/2012
        Call cmm.HightlightPanelTypeList(lstTypesList, ".pty", StorageTypeName)
        ' typeChanged is cleared last, after all the control assignments above, so the freshly
        ' loaded type starts out unmodified.
        typeChanged = False
        ' Clearing the status text and icon removes the message shown when loading began.
        Status_Text_Icon("", Nothing)
        ' True is returned on reaching the end; errors skipped along the way by On Error Resume
        ' Next do not change this result.
        Load_PTY = True
    End Function

#End Region
End Class
