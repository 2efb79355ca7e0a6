' Resets the form's designer to an empty layout and opens saved layouts from disk. ClearAll is the
' entry point for a full reset: it zeroes the counters, then walks fixed pools of case, drawer and
' shelf controls (10, 20 and 40 slots), clearing each through its per-item helper, and finally
' restores panels, guides and flags. The helpers share the form's counters and arrays, so the
' order matters: setting DrawerCount and CaseCount to zero before the loops changes which branches
' the helpers take. ShowOpen asks for a .pty file and passes it to OpenPty.
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.IO


Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Constants"
#End Region

    ' Global variables


#Region "ClearAllObjects"

    Private Sub ClearCase(ByVal I As Integer)
        ' take the case objects and clear all values
        With _FileCase(I)
            ' clear visible
            .Visible = False
            .Type = ctlFileCase.CaseTypes.FullCase
            .HorizontalType = clsPatterns.HorizontalTypes.NoneSubType
            .Parent = Me
            .Placed = False
            .CaseError = False
            .ErrorMsg = ""

            .Top = 0

            .Left = 0
            .CaseWidth = clsPatterns.CaseWidths.CW_48
            .CaseHeight = clsPatterns.CaseHeights.CH_30
            .CaseIndex = -1
            .CaseLocation = 0
            .GroupName = ""
            .GroupLabelIndex = -1
            .SizeLabelIndex = -1
            .PowerLabelIndex = -1
            .HorizontalPower = clsPatterns.PowerOptions.NonePowered
            .AccessDoorIndex = -1
            .VerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
            .LeftVerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
            .VerticalPower = clsPatterns.PowerOptions.NonePowered
            .LeftVerticalPower = clsPatterns.PowerOptions.NonePowered
            .DrawerPlaced = False
            .DrawerIndex1 = -1
            .DrawerIndex2 = -1
            .FEBacker = clsFileEnclosure.Backers.None
            .IsLastCase = True
            .HorizontalTypePartnumber = ""
            .VerticalPartnumber = ""
            .FTU = clsPatterns.FlipTopLocation.None_FTU
            .LeftVertical = False
            .VerticalType = clsPatterns.VerticalTypes.VT_None
            .AccentLight = clsWorkwall.AccentLights.None_Light
            .WWBacker = clsWorkwall.WorkwallBackers.None
            .WWBackerWidth = clsWorkwall.WorkwallBackerWidths.WBK_24
            .SuspendedShelfHeightSide1 = 0
            .SuspendedShelfRows_Side1 = 0
            .SuspendedShelfHeightSide2 = 0
            .SuspendedShelfRows_Side2 = 0
            .TopShelf = ""
            .SuspendedShelfStyle_side1 = ""
            .SuspendedShelfStyle_side2 = ""
            .ShelfCounts = 0
            .ShelfPlaced = False
            .TriangleBrush = Brushes.Sienna
            .TopSurfaceMaterial = clsPatterns.Material.Veneer
            .LeftLegMaterial = clsPatterns.Material.Veneer
            .RightLegMaterial = clsPatterns.Material.Veneer
            ' Copies after RightLegMaterial is assigned, so the saved value is Veneer as well.
            .RightLegMaterialSaved = .RightLegMaterial
            .PowerBack_RL_Visible = False
            .PowerBack_LL_Visible = False
            .PowerFront_RL_Visible = False
            .PowerFront_LL_Visible = False
            .SendToBack()
        End With

    End Sub

    Private Sub ClearDrawer(ByVal I As Integer)
        With _Drawer(I)
            .Visible = False
            .Parent = Me
            ' The base case is only unlinked while DrawerCount is positive and BaseCaseIndex is
            ' above zero. ClearAll zeroes DrawerCount first, so on that path this block is
            ' skipped.
            If DrawerCount > 0 And .BaseCaseIndex > 0 Then
                ' The index has to be read here, before BaseCaseIndex is reset to -1 below.
                Dim bci As Integer = .BaseCaseIndex
                _FileCase(bci).DrawerPlaced = False
                _FileCase(bci).DrawerIndex1 = -1
                _FileCase(bci).DrawerIndex2 = -1
                _FileCase(bci).FEBacker = clsFileEnclosure.Backers.None
            End If
            .Placed = False
            .Top = 0
            .Left = 2000
            .Placeable = clsPatterns.PlaceMent.Default_Place
            .Side = 1
            .BaseCaseIndex = -1
            .Partnumber = ""
            .Pull = clsFileEnclosure.PullStyles.None
            .Front = clsFileEnclosure.DrawerFronts.None
            .Fliped = False
            .SendToBack()
        End With

        ConfigurationChanged()

    End Sub
    ''' <summary>
    ''' Like ClearDrawer, this hides shelf slot i and restores defaults, including TopLocation -1
    ''' and Level 0. It leaves the base case's shelf fields alone.
    ''' </summary>
    Private Sub ClearShelf(ByVal i As Integer)
        With _Shelf(i)
            .Visible = False
            .Parent = Me
            .Placed = False
            .Top = 0
            .Left = 2000
            .Placeable = clsPatterns.PlaceMent.Default_Place
            .BaseCaseIndex = -1
            .Partnumber = ""
            .ShelfBacker = ctlShelves.ShelfBackers.None
            .ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
            .ShelfHeight = ctlShelves.ShelfHeights.SH_16
            .ShelfDoor = ctlShelves.ShelfDoorOptions.None
            .DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
            .ShelfType = ctlShelves.ShelfTypes.suspended_shelf
            .Level = 0
            .TopLocation = -1
            .WorkSurfaceHeight = 0.0
            .Side = 1
            .Fliped = False
            .DoorLock = False
            .SendToBack()
        End With
        ConfigurationChanged()

    End Sub

    ''' <summary>
    ''' Unlinks every visible drawer from its case directly, so a drawer whose base index is 0 is
    ''' also unlinked. The ClearDrawer guard alone would skip it.
    ''' </summary>
    Private Sub ClearAllDrawers()

        ' The drawer pool has a fixed size of 20 slots, 0 through 19.
        For I As Integer = 0 To 19
            If _Drawer(I).Visible Then
                With _FileCase(_Drawer(I).BaseCaseIndex)
                    .DrawerPlaced = False
                    .DrawerIndex1 = -1
                    .DrawerIndex2 = -1
                    .FEBacker = clsFileEnclosure.Backers.None
                End With
                ClearDrawer(I)
            End If
        Next

        ' DrawerCount is reset only after the loop. That keeps ClearDrawer's guard active for each
        ' drawer while the loop runs.
        DrawerCount = 0


    End Sub

    ''' <summary>
    ''' Returns power label i to hidden, black, with text "N".
    ''' </summary>
    Private Sub ClearPowerLabel(ByVal i As Integer)
        With PowerLabel(i)
            .Visible = False
            .ForeColor = Color.Black
            .Text = "N"
        End With
    End Sub

    ''' <summary>
    ''' Hides the vertical power label for case I. It then decides whether the shared base access
    ''' door label should show.
    ''' </summary>
    Private Sub ClearAccessDoorLabel(ByVal I As Integer, ByVal tp As ctlFileCase.CaseTypes)
        ' remove power indicator for vertical break down
        With verticalLabel(I)
            .Visible = False
            .ForeColor = Color.Black
        End With
        ' With cases present, the door label is shown for a full case with left vertical power.
        ' Otherwise it stays as it was. With no cases it is hidden.
        If CaseCount > 0 Then
            ' if horizontal power is into left side of file then show base access door for left vertical power if any
            If _FileCase(I).Type = ctlFileCase.CaseTypes.FullCase And _FileCase(I).LeftVertical Then
                With lblBaseAccess
                    .Visible = True
                End With
            End If
        Else
            ' Case count is zero, hide left horizontal power base access door
            With lblBaseAccess
                .Visible = False
            End With
        End If

    End Sub

    ''' <summary>
    ''' Does nothing when CaseCount is zero, so the Changed flag and panel sizes stay as they are in
    ''' that case.
    ''' </summary>
    Private Sub ClearAll()

        If CaseCount > 0 Then
            ' Setting this to zero before the loop makes ClearAccessDoorLabel take its hide branch
            ' for every slot.
            CaseCount = 0
            NewHeight = clsPatterns.CaseHeights.CH_0
            NewWidth = clsPatterns.CaseWidths.CW_0
            NewType = clsPatterns.HorizontalTypes.NoneSubType
            storedIndex = -1
            storedCaseIndex = -1
            Ctrl_Down = False

            ' Clears the ten case slots along with their size, group, power, access door and light
            ' labels, which share the same index.
            For I As Integer = 0 To 9
                ClearCase(I)
                ClearSizeLabel(I)
                ClearGroupID(I)
                ClearPowerLabel(I)
                ClearAccessDoorLabel(I, _FileCase(I).Type)
                Clearlights(I)
            Next

            ' hide drawers
            If DrawerCount > 0 Then
                ' Zeroed before the loop, so ClearDrawer does not touch the cases that were
                ' already cleared above.
                DrawerCount = 0

                For I As Integer = 0 To 19

                    ClearDrawer(I)

                Next

            End If

            ' hide shelves
            If ShelfCount > 0 Then
                ShelfCount = 0
                For I As Integer = 0 To 39

                    ClearShelf(I)

                Next

            End If

            ' The next case is placed from the left margin again.
            LastCaseRight = WHITE_SPACE
            ' Hide selection handles and configuration controls
            HideResizeHandle()
            ' Hide dialogs
            HideConfigurationDialog()
            ClearAllErrorPicture()

            CancelOption = False

            picVtLine.Left = 10

            picHrLine.Top = 8

            ' Collapses the three side panels. File and wall are then re-enabled below.
            szFile.Collapsed = True
            szWall.Collapsed = True
            szProperty.Collapsed = True

            'Reset pattern type
            PatternType = clsPatterns.PatternTypes.NoneType

            'Show all controls
            szFile.Enabled = True

            szWall.Enabled = True
            TrueLength = 0
            TrueLengthLabel = ""

            CancelMe = False

            TotalWidth = 0

            ' Resizes the designer from the current settings. This needs the counters above to be
            ' reset first.
            pnlDesigner.Width = DesignerWidth()

            pnlRoom.Refresh()
            ' Resets the view label to the front side.
            lblSide.Text = "FRONT"
            ' reset changed flag
            Changed = False

        End If

    End Sub

#End Region

#Region "OpenNewFile"
    ''' <summary>
    ''' Sums the defined length, the margin, the rounded depth, a fixed 9 and the access door label
    ''' length. For example, 480 + 20 + 30 + 9 + 40 gives 579.
    ''' </summary>
    Private Function DesignerWidth() As Integer
        Return CInt(DefinedLength + WHITE_SPACE + CInt(NewDepth) + 9 + AccessDoorLabelLength)
    End Function
    Private Sub tblOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tblOpen.Click
        ShowOpen()
    End Sub

    Private Sub ShowOpen()
        ' Using disposes the dialog once the user has picked a file or cancelled.
        Using dlg As New OpenFileDialog

        With dlg
            .Title = "Open File"
            .Filter = "pty files (*.pty)|*.pty|All files (*.*)|*.*"
            .DefaultExt = "pty"
            .InitialDirectory = ProjectPath
            ' Suggests a file name built from TypeName. The file is opened only if the user
            ' confirms with OK.
            .FileName = TypeName & ".pty"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                OpenPty(.FileName)
            End If
        End With
        End Using
    End Sub




#End Region

End Class
