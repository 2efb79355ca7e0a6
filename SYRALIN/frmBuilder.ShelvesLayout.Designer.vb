Partial Class frmBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'CtlShelves36
        '
        Me.CtlShelves36.Name = "CtlShelves36"
        Me.CtlShelves36.OppositeIndex = -1
        Me.CtlShelves36.Partnumber = Nothing
        Me.CtlShelves36.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves36.Placed = False
        Me.CtlShelves36.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves36.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves36.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves36.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves36.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves36.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves36.Side = 0
        Me.CtlShelves36.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves36.TabIndex = 83
        Me.CtlShelves36.TopLocation = 0
        Me.CtlShelves36.Visible = False
        Me.CtlShelves36.WorkSurfaceHeight = 0.0R
        '
        'Drawer18
        '
        Me.Drawer18.BaseCaseIndex = 0
        Me.Drawer18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Drawer18.ContextMenuStrip = Me.ContextMenuLateralFiles
        Me.Drawer18.DrawerDepth = clsPatterns.Depth.DP_0
        Me.Drawer18.DrawerHeight = clsPatterns.CaseHeights.CH_30
        Me.Drawer18.DrawerWidth = clsPatterns.CaseWidths.CW_60
        Me.Drawer18.Fliped = False
        Me.Drawer18.Front = clsFileEnclosure.DrawerFronts.None
        Me.Drawer18.Location = New System.Drawing.Point(22, 179)
        Me.Drawer18.Name = "Drawer18"
        Me.Drawer18.Partnumber = Nothing
        Me.Drawer18.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.Drawer18.Placed = False
        Me.Drawer18.Pull = clsFileEnclosure.PullStyles.None
        Me.Drawer18.Side = 1
        Me.Drawer18.Size = New System.Drawing.Size(124, 62)
        Me.Drawer18.TabIndex = 87
        Me.Drawer18.TabStop = False
        Me.Drawer18.Visible = False
        '
        'Drawer19
        '
        Me.Drawer19.BaseCaseIndex = 0
        Me.Drawer19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Drawer19.ContextMenuStrip = Me.ContextMenuLateralFiles
        Me.Drawer19.DrawerDepth = clsPatterns.Depth.DP_0
        Me.Drawer19.DrawerHeight = clsPatterns.CaseHeights.CH_30
        Me.Drawer19.DrawerWidth = clsPatterns.CaseWidths.CW_60
        Me.Drawer19.Fliped = False
        Me.Drawer19.Front = clsFileEnclosure.DrawerFronts.None
        Me.Drawer19.Location = New System.Drawing.Point(22, 179)
        Me.Drawer19.Name = "Drawer19"
        Me.Drawer19.Partnumber = Nothing
        Me.Drawer19.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.Drawer19.Placed = False
        Me.Drawer19.Pull = clsFileEnclosure.PullStyles.None
        Me.Drawer19.Side = 1
        Me.Drawer19.Size = New System.Drawing.Size(124, 62)
        Me.Drawer19.TabIndex = 88
        Me.Drawer19.TabStop = False
        Me.Drawer19.Visible = False
        '
        'Drawer10
        '
        Me.Drawer10.BaseCaseIndex = 0
        Me.Drawer10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Drawer10.ContextMenuStrip = Me.ContextMenuLateralFiles
        Me.Drawer10.DrawerDepth = clsPatterns.Depth.DP_0
        Me.Drawer10.DrawerHeight = clsPatterns.CaseHeights.CH_30
        Me.Drawer10.DrawerWidth = clsPatterns.CaseWidths.CW_60
        Me.Drawer10.Fliped = False
        Me.Drawer10.Front = clsFileEnclosure.DrawerFronts.None
        Me.Drawer10.Location = New System.Drawing.Point(22, 179)
        Me.Drawer10.Name = "Drawer10"
        Me.Drawer10.Partnumber = Nothing
        Me.Drawer10.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.Drawer10.Placed = False
        Me.Drawer10.Pull = clsFileEnclosure.PullStyles.None
        Me.Drawer10.Side = 1
        Me.Drawer10.Size = New System.Drawing.Size(124, 62)
        Me.Drawer10.TabIndex = 90
        Me.Drawer10.TabStop = False
        Me.Drawer10.Visible = False
        '
        'FileCase8
        '
        Me.FileCase8.AccentLight = clsWorkwall.AccentLights.None_Light
        Me.FileCase8.AccessDoorIndex = -1
        Me.FileCase8.BackColor = System.Drawing.Color.Transparent
        Me.FileCase8.CaseDepth = clsPatterns.Depth.DP_42
        Me.FileCase8.CaseError = False
        Me.FileCase8.CaseHeight = clsPatterns.CaseHeights.CH_30
        Me.FileCase8.CaseIndex = 0
        Me.FileCase8.CaseLocation = -1
        Me.FileCase8.CaseWidth = clsPatterns.CaseWidths.CW_48
        Me.FileCase8.ContextMenuStrip = Me.ContextMenuCase
        Me.FileCase8.DrawerIndex1 = -1
        Me.FileCase8.DrawerIndex2 = -1
        Me.FileCase8.DrawerPlaced = False
        Me.FileCase8.ErrorMsg = Nothing
        Me.FileCase8.FEBacker = clsFileEnclosure.Backers.None
        Me.FileCase8.FTU = clsPatterns.FlipTopLocation.None_FTU
        Me.FileCase8.GroupLabelIndex = 0
        Me.FileCase8.GroupName = "Group"
        Me.FileCase8.HorizontalPower = clsPatterns.PowerOptions.NonePowered
        Me.FileCase8.HorizontalType = clsPatterns.HorizontalTypes.NoneSubType
        Me.FileCase8.HorizontalTypePartnumber = Nothing
        Me.FileCase8.IsLastCase = True
        Me.FileCase8.LeftLegMaterial = clsPatterns.Material.Veneer
        Me.FileCase8.LeftVertical = False
        Me.FileCase8.LeftVerticalPower = clsPatterns.PowerOptions.NonePowered
        Me.FileCase8.LeftVerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
        Me.FileCase8.Location = New System.Drawing.Point(22, 71)
        Me.FileCase8.Name = "FileCase8"
        Me.FileCase8.Placed = False
        Me.FileCase8.PowerBack_LL_Image = Nothing
        Me.FileCase8.PowerBack_LL_Location = New System.Drawing.Point(0, 0)
        Me.FileCase8.PowerBack_LL_Visible = False
        Me.FileCase8.PowerBack_RL_Image = Nothing
        Me.FileCase8.PowerBack_RL_Location = New System.Drawing.Point(0, 0)
        Me.FileCase8.PowerBack_RL_Visible = False
        Me.FileCase8.PowerFront_LL_Image = Nothing
        Me.FileCase8.PowerFront_LL_Location = New System.Drawing.Point(0, 0)
        Me.FileCase8.PowerFront_LL_Visible = False
        Me.FileCase8.PowerFront_RL_Image = Nothing
        Me.FileCase8.PowerFront_RL_Location = New System.Drawing.Point(0, 0)
        Me.FileCase8.PowerFront_RL_Visible = False
        Me.FileCase8.PowerLabelIndex = -1
        Me.FileCase8.RightLegMaterial = clsPatterns.Material.Veneer
        Me.FileCase8.RightLegMaterialSaved = clsPatterns.Material.Veneer
        Me.FileCase8.ShelfCounts = 0
        Me.FileCase8.ShelfPlaced = False
        Me.FileCase8.Size = New System.Drawing.Size(131, 102)
        Me.FileCase8.SizeLabelIndex = 0
        Me.FileCase8.SuspendedShelfHeightSide1 = 0
        Me.FileCase8.SuspendedShelfHeightSide2 = 0
        Me.FileCase8.SuspendedShelfRows_Side1 = 0
        Me.FileCase8.SuspendedShelfRows_Side2 = 0
        Me.FileCase8.TabIndex = 38
        Me.FileCase8.TabStop = False
        Me.FileCase8.TopShelf = Nothing
        Me.FileCase8.TopSurfaceMaterial = clsPatterns.Material.Veneer
        Me.FileCase8.TriangleBrush = Nothing
        Me.FileCase8.Type = ctlFileCase.CaseTypes.FullCase
        Me.FileCase8.VerticalPartnumber = Nothing
        Me.FileCase8.VerticalPower = clsPatterns.PowerOptions.NonePowered
        Me.FileCase8.VerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
        Me.FileCase8.VerticalType = clsPatterns.VerticalTypes.VT_None
        Me.FileCase8.Visible = False
        Me.FileCase8.WWBacker = clsWorkwall.WorkwallBackers.None
        Me.FileCase8.WWBackerWidth = clsWorkwall.WorkwallBackerWidths.WBK_24
        '
        'CtlShelves37
        '
        Me.CtlShelves37.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves37.BaseCaseIndex = -1
        Me.CtlShelves37.DoorLock = False
        Me.CtlShelves37.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves37.Fliped = False
        Me.CtlShelves37.Level = 0
        Me.CtlShelves37.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves37.Name = "CtlShelves37"
        Me.CtlShelves37.OppositeIndex = -1
        Me.CtlShelves37.Partnumber = Nothing
        Me.CtlShelves37.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves37.Placed = False
        Me.CtlShelves37.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves37.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves37.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves37.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves37.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves37.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves37.Side = 0
        Me.CtlShelves37.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves37.TabIndex = 82
        Me.CtlShelves37.TopLocation = 0
        Me.CtlShelves37.Visible = False
        Me.CtlShelves37.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves38
        '
        Me.CtlShelves38.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves38.BaseCaseIndex = -1
        Me.CtlShelves38.DoorLock = False
        Me.CtlShelves38.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves38.Fliped = False
        Me.CtlShelves38.Level = 0
        Me.CtlShelves38.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves38.Name = "CtlShelves38"
        Me.CtlShelves38.OppositeIndex = -1
        Me.CtlShelves38.Partnumber = Nothing
        Me.CtlShelves38.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves38.Placed = False
        Me.CtlShelves38.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves38.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves38.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves38.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves38.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves38.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves38.Side = 0
        Me.CtlShelves38.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves38.TabIndex = 81
        Me.CtlShelves38.TopLocation = 0
        Me.CtlShelves38.Visible = False
        Me.CtlShelves38.WorkSurfaceHeight = 0.0R
        '
        'FileCase6
        '
        Me.FileCase6.AccentLight = clsWorkwall.AccentLights.None_Light
        Me.FileCase6.AccessDoorIndex = -1
        Me.FileCase6.BackColor = System.Drawing.Color.Transparent
        Me.FileCase6.CaseDepth = clsPatterns.Depth.DP_22
        Me.FileCase6.CaseError = False
        Me.FileCase6.CaseHeight = clsPatterns.CaseHeights.CH_30
        Me.FileCase6.CaseIndex = 0
        Me.FileCase6.CaseLocation = -1
        Me.FileCase6.CaseWidth = clsPatterns.CaseWidths.CW_48
        Me.FileCase6.ContextMenuStrip = Me.ContextMenuCase
        Me.FileCase6.DrawerIndex1 = -1
        Me.FileCase6.DrawerIndex2 = -1
        Me.FileCase6.DrawerPlaced = False
        Me.FileCase6.ErrorMsg = Nothing
        Me.FileCase6.FEBacker = clsFileEnclosure.Backers.None
        Me.FileCase6.FTU = clsPatterns.FlipTopLocation.None_FTU
        Me.FileCase6.GroupLabelIndex = 0
        Me.FileCase6.GroupName = "Group"
        Me.FileCase6.HorizontalPower = clsPatterns.PowerOptions.NonePowered
        Me.FileCase6.HorizontalType = clsPatterns.HorizontalTypes.NoneSubType
        Me.FileCase6.HorizontalTypePartnumber = Nothing
        Me.FileCase6.IsLastCase = True
        Me.FileCase6.LeftLegMaterial = clsPatterns.Material.Veneer
        Me.FileCase6.LeftVertical = False
        Me.FileCase6.LeftVerticalPower = clsPatterns.PowerOptions.NonePowered
        Me.FileCase6.LeftVerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
        Me.FileCase6.Location = New System.Drawing.Point(22, 87)
        Me.FileCase6.Name = "FileCase6"
        Me.FileCase6.Placed = False
        Me.FileCase6.PowerBack_LL_Image = Nothing
        Me.FileCase6.PowerBack_LL_Location = New System.Drawing.Point(0, 0)
        Me.FileCase6.PowerBack_LL_Visible = False
        Me.FileCase6.PowerBack_RL_Image = Nothing
        Me.FileCase6.PowerBack_RL_Location = New System.Drawing.Point(0, 0)
        Me.FileCase6.PowerBack_RL_Visible = False
        Me.FileCase6.PowerFront_LL_Image = Nothing
        Me.FileCase6.PowerFront_LL_Location = New System.Drawing.Point(0, 0)
        Me.FileCase6.PowerFront_LL_Visible = False
        Me.FileCase6.PowerFront_RL_Image = Nothing
        Me.FileCase6.PowerFront_RL_Location = New System.Drawing.Point(0, 0)
        Me.FileCase6.PowerFront_RL_Visible = False
        Me.FileCase6.PowerLabelIndex = -1
        Me.FileCase6.RightLegMaterial = clsPatterns.Material.Veneer
        Me.FileCase6.RightLegMaterialSaved = clsPatterns.Material.Veneer
        Me.FileCase6.ShelfCounts = 0
        Me.FileCase6.ShelfPlaced = False
        Me.FileCase6.Size = New System.Drawing.Size(120, 86)
        Me.FileCase6.SizeLabelIndex = 0
        Me.FileCase6.SuspendedShelfHeightSide1 = 0
        Me.FileCase6.SuspendedShelfHeightSide2 = 0
        Me.FileCase6.SuspendedShelfRows_Side1 = 0
        Me.FileCase6.SuspendedShelfRows_Side2 = 0
        Me.FileCase6.TabIndex = 36
        Me.FileCase6.TabStop = False
        Me.FileCase6.TopShelf = Nothing
        Me.FileCase6.TopSurfaceMaterial = clsPatterns.Material.Veneer
        Me.FileCase6.TriangleBrush = Nothing
        Me.FileCase6.Type = ctlFileCase.CaseTypes.FullCase
        Me.FileCase6.VerticalPartnumber = Nothing
        Me.FileCase6.VerticalPower = clsPatterns.PowerOptions.NonePowered
        Me.FileCase6.VerticalPowerLocation = clsPatterns.PowerVerticalLocations.NoneAccess
        Me.FileCase6.VerticalType = clsPatterns.VerticalTypes.VT_None
        Me.FileCase6.Visible = False
        Me.FileCase6.WWBacker = clsWorkwall.WorkwallBackers.None
        Me.FileCase6.WWBackerWidth = clsWorkwall.WorkwallBackerWidths.WBK_24
        '
        'CtlShelves39
        '
        Me.CtlShelves39.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves39.BaseCaseIndex = -1
        Me.CtlShelves39.DoorLock = False
        Me.CtlShelves39.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves39.Fliped = False
        Me.CtlShelves39.Level = 0
        Me.CtlShelves39.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves39.Name = "CtlShelves39"
        Me.CtlShelves39.OppositeIndex = -1
        Me.CtlShelves39.Partnumber = Nothing
        Me.CtlShelves39.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves39.Placed = False
        Me.CtlShelves39.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves39.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves39.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves39.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves39.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves39.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves39.Side = 0
        Me.CtlShelves39.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves39.TabIndex = 80
        Me.CtlShelves39.TopLocation = 0
        Me.CtlShelves39.Visible = False
        Me.CtlShelves39.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves0
        '
        Me.CtlShelves0.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves0.BaseCaseIndex = -1
        Me.CtlShelves0.DoorLock = False
        Me.CtlShelves0.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves0.Fliped = False
        Me.CtlShelves0.Level = 0
        Me.CtlShelves0.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves0.Name = "CtlShelves0"
        Me.CtlShelves0.OppositeIndex = -1
        Me.CtlShelves0.Partnumber = Nothing
        Me.CtlShelves0.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves0.Placed = False
        Me.CtlShelves0.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves0.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves0.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves0.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves0.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves0.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves0.Side = 0
        Me.CtlShelves0.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves0.TabIndex = 79
        Me.CtlShelves0.TopLocation = 0
        Me.CtlShelves0.Visible = False
        Me.CtlShelves0.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves25
        '
        Me.CtlShelves25.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves25.BaseCaseIndex = -1
        Me.CtlShelves25.DoorLock = False
        Me.CtlShelves25.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves25.Fliped = False
        Me.CtlShelves25.Level = 0
        Me.CtlShelves25.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves25.Name = "CtlShelves25"
        Me.CtlShelves25.OppositeIndex = -1
        Me.CtlShelves25.Partnumber = Nothing
        Me.CtlShelves25.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves25.Placed = False
        Me.CtlShelves25.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves25.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves25.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves25.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves25.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves25.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves25.Side = 0
        Me.CtlShelves25.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves25.TabIndex = 78
        Me.CtlShelves25.TopLocation = 0
        Me.CtlShelves25.Visible = False
        Me.CtlShelves25.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves26
        '
        Me.CtlShelves26.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves26.BaseCaseIndex = -1
        Me.CtlShelves26.DoorLock = False
        Me.CtlShelves26.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves26.Fliped = False
        Me.CtlShelves26.Level = 0
        Me.CtlShelves26.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves26.Name = "CtlShelves26"
        Me.CtlShelves26.OppositeIndex = -1
        Me.CtlShelves26.Partnumber = Nothing
        Me.CtlShelves26.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves26.Placed = False
        Me.CtlShelves26.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves26.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves26.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves26.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves26.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves26.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves26.Side = 0
        Me.CtlShelves26.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves26.TabIndex = 77
        Me.CtlShelves26.TopLocation = 0
        Me.CtlShelves26.Visible = False
        Me.CtlShelves26.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves27
        '
        Me.CtlShelves27.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves27.BaseCaseIndex = -1
        Me.CtlShelves27.DoorLock = False
        Me.CtlShelves27.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves27.Fliped = False
        Me.CtlShelves27.Level = 0
        Me.CtlShelves27.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves27.Name = "CtlShelves27"
        Me.CtlShelves27.OppositeIndex = -1
        Me.CtlShelves27.Partnumber = Nothing
        Me.CtlShelves27.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves27.Placed = False
        Me.CtlShelves27.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves27.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves27.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves27.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves27.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves27.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves27.Side = 0
        Me.CtlShelves27.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves27.TabIndex = 76
        Me.CtlShelves27.TopLocation = 0
        Me.CtlShelves27.Visible = False
        Me.CtlShelves27.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves28
        '
        Me.CtlShelves28.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves28.BaseCaseIndex = -1
        Me.CtlShelves28.DoorLock = False
        Me.CtlShelves28.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves28.Fliped = False
        Me.CtlShelves28.Level = 0
        Me.CtlShelves28.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves28.Name = "CtlShelves28"
        Me.CtlShelves28.OppositeIndex = -1
        Me.CtlShelves28.Partnumber = Nothing
        Me.CtlShelves28.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves28.Placed = False
        Me.CtlShelves28.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves28.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves28.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves28.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves28.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves28.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves28.Side = 0
        Me.CtlShelves28.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves28.TabIndex = 75
        Me.CtlShelves28.TopLocation = 0
        Me.CtlShelves28.Visible = False
        Me.CtlShelves28.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves29
        '
        Me.CtlShelves29.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves29.BaseCaseIndex = -1
        Me.CtlShelves29.DoorLock = False
        Me.CtlShelves29.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves29.Fliped = False
        Me.CtlShelves29.Level = 0
        Me.CtlShelves29.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves29.Name = "CtlShelves29"
        Me.CtlShelves29.OppositeIndex = -1
        Me.CtlShelves29.Partnumber = Nothing
        Me.CtlShelves29.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves29.Placed = False
        Me.CtlShelves29.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves29.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves29.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves29.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves29.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves29.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves29.Side = 0
        Me.CtlShelves29.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves29.TabIndex = 74
        Me.CtlShelves29.TopLocation = 0
        Me.CtlShelves29.Visible = False
        Me.CtlShelves29.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves30
        '
        Me.CtlShelves30.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves30.BaseCaseIndex = -1
        Me.CtlShelves30.DoorLock = False
        Me.CtlShelves30.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves30.Fliped = False
        Me.CtlShelves30.Level = 0
        Me.CtlShelves30.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves30.Name = "CtlShelves30"
        Me.CtlShelves30.OppositeIndex = -1
        Me.CtlShelves30.Partnumber = Nothing
        Me.CtlShelves30.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves30.Placed = False
        Me.CtlShelves30.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves30.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves30.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves30.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves30.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves30.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves30.Side = 0
        Me.CtlShelves30.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves30.TabIndex = 73
        Me.CtlShelves30.TopLocation = 0
        Me.CtlShelves30.Visible = False
        Me.CtlShelves30.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves31
        '
        Me.CtlShelves31.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves31.BaseCaseIndex = -1
        Me.CtlShelves31.DoorLock = False
        Me.CtlShelves31.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves31.Fliped = False
        Me.CtlShelves31.Level = 0
        Me.CtlShelves31.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves31.Name = "CtlShelves31"
        Me.CtlShelves31.OppositeIndex = -1
        Me.CtlShelves31.Partnumber = Nothing
        Me.CtlShelves31.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves31.Placed = False
        Me.CtlShelves31.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves31.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves31.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves31.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves31.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves31.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves31.Side = 0
        Me.CtlShelves31.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves31.TabIndex = 72
        Me.CtlShelves31.TopLocation = 0
        Me.CtlShelves31.Visible = False
        Me.CtlShelves31.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves32
        '
        Me.CtlShelves32.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves32.BaseCaseIndex = -1
        Me.CtlShelves32.DoorLock = False
        Me.CtlShelves32.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves32.Fliped = False
        Me.CtlShelves32.Level = 0
        Me.CtlShelves32.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves32.Name = "CtlShelves32"
        Me.CtlShelves32.OppositeIndex = -1
        Me.CtlShelves32.Partnumber = Nothing
        Me.CtlShelves32.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves32.Placed = False
        Me.CtlShelves32.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves32.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves32.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves32.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves32.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves32.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves32.Side = 0
        Me.CtlShelves32.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves32.TabIndex = 71
        Me.CtlShelves32.TopLocation = 0
        Me.CtlShelves32.Visible = False
        Me.CtlShelves32.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves17
        '
        Me.CtlShelves17.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves17.BaseCaseIndex = -1
        Me.CtlShelves17.DoorLock = False
        Me.CtlShelves17.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves17.Fliped = False
        Me.CtlShelves17.Level = 0
        Me.CtlShelves17.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves17.Name = "CtlShelves17"
        Me.CtlShelves17.OppositeIndex = -1
        Me.CtlShelves17.Partnumber = Nothing
        Me.CtlShelves17.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves17.Placed = False
        Me.CtlShelves17.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves17.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves17.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves17.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves17.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves17.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves17.Side = 0
        Me.CtlShelves17.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves17.TabIndex = 70
        Me.CtlShelves17.TopLocation = 0
        Me.CtlShelves17.Visible = False
        Me.CtlShelves17.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves18
        '
        Me.CtlShelves18.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves18.BaseCaseIndex = -1
        Me.CtlShelves18.DoorLock = False
        Me.CtlShelves18.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves18.Fliped = False
        Me.CtlShelves18.Level = 0
        Me.CtlShelves18.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves18.Name = "CtlShelves18"
        Me.CtlShelves18.OppositeIndex = -1
        Me.CtlShelves18.Partnumber = Nothing
        Me.CtlShelves18.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves18.Placed = False
        Me.CtlShelves18.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves18.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves18.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves18.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves18.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves18.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves18.Side = 0
        Me.CtlShelves18.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves18.TabIndex = 69
        Me.CtlShelves18.TopLocation = 0
        Me.CtlShelves18.Visible = False
        Me.CtlShelves18.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves19
        '
        Me.CtlShelves19.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves19.BaseCaseIndex = -1
        Me.CtlShelves19.DoorLock = False
        Me.CtlShelves19.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves19.Fliped = False
        Me.CtlShelves19.Level = 0
        Me.CtlShelves19.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves19.Name = "CtlShelves19"
        Me.CtlShelves19.OppositeIndex = -1
        Me.CtlShelves19.Partnumber = Nothing
        Me.CtlShelves19.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves19.Placed = False
        Me.CtlShelves19.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves19.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves19.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves19.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves19.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves19.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves19.Side = 0
        Me.CtlShelves19.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves19.TabIndex = 68
        Me.CtlShelves19.TopLocation = 0
        Me.CtlShelves19.Visible = False
        Me.CtlShelves19.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves20
        '
        Me.CtlShelves20.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves20.BaseCaseIndex = -1
        Me.CtlShelves20.DoorLock = False
        Me.CtlShelves20.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves20.Fliped = False
        Me.CtlShelves20.Level = 0
        Me.CtlShelves20.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves20.Name = "CtlShelves20"
        Me.CtlShelves20.OppositeIndex = -1
        Me.CtlShelves20.Partnumber = Nothing
        Me.CtlShelves20.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves20.Placed = False
        Me.CtlShelves20.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves20.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves20.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves20.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves20.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves20.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves20.Side = 0
        Me.CtlShelves20.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves20.TabIndex = 67
        Me.CtlShelves20.TopLocation = 0
        Me.CtlShelves20.Visible = False
        Me.CtlShelves20.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves21
        '
        Me.CtlShelves21.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves21.BaseCaseIndex = -1
        Me.CtlShelves21.DoorLock = False
        Me.CtlShelves21.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves21.Fliped = False
        Me.CtlShelves21.Level = 0
        Me.CtlShelves21.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves21.Name = "CtlShelves21"
        Me.CtlShelves21.OppositeIndex = -1
        Me.CtlShelves21.Partnumber = Nothing
        Me.CtlShelves21.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves21.Placed = False
        Me.CtlShelves21.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves21.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves21.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves21.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves21.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves21.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves21.Side = 0
        Me.CtlShelves21.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves21.TabIndex = 66
        Me.CtlShelves21.TopLocation = 0
        Me.CtlShelves21.Visible = False
        Me.CtlShelves21.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves22
        '
        Me.CtlShelves22.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves22.BaseCaseIndex = -1
        Me.CtlShelves22.DoorLock = False
        Me.CtlShelves22.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves22.Fliped = False
        Me.CtlShelves22.Level = 0
        Me.CtlShelves22.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves22.Name = "CtlShelves22"
        Me.CtlShelves22.OppositeIndex = -1
        Me.CtlShelves22.Partnumber = Nothing
        Me.CtlShelves22.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves22.Placed = False
        Me.CtlShelves22.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves22.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves22.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves22.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves22.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves22.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves22.Side = 0
        Me.CtlShelves22.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves22.TabIndex = 65
        Me.CtlShelves22.TopLocation = 0
        Me.CtlShelves22.Visible = False
        Me.CtlShelves22.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves23
        '
        Me.CtlShelves23.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves23.BaseCaseIndex = -1
        Me.CtlShelves23.DoorLock = False
        Me.CtlShelves23.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves23.Fliped = False
        Me.CtlShelves23.Level = 0
        Me.CtlShelves23.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves23.Name = "CtlShelves23"
        Me.CtlShelves23.OppositeIndex = -1
        Me.CtlShelves23.Partnumber = Nothing
        Me.CtlShelves23.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves23.Placed = False
        Me.CtlShelves23.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves23.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves23.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves23.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves23.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves23.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves23.Side = 0
        Me.CtlShelves23.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves23.TabIndex = 64
        Me.CtlShelves23.TopLocation = 0
        Me.CtlShelves23.Visible = False
        Me.CtlShelves23.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves24
        '
        Me.CtlShelves24.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves24.BaseCaseIndex = -1
        Me.CtlShelves24.DoorLock = False
        Me.CtlShelves24.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves24.Fliped = False
        Me.CtlShelves24.Level = 0
        Me.CtlShelves24.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves24.Name = "CtlShelves24"
        Me.CtlShelves24.OppositeIndex = -1
        Me.CtlShelves24.Partnumber = Nothing
        Me.CtlShelves24.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves24.Placed = False
        Me.CtlShelves24.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves24.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves24.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves24.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves24.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves24.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves24.Side = 0
        Me.CtlShelves24.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves24.TabIndex = 63
        Me.CtlShelves24.TopLocation = 0
        Me.CtlShelves24.Visible = False
        Me.CtlShelves24.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves9
        '
        Me.CtlShelves9.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves9.BaseCaseIndex = -1
        Me.CtlShelves9.DoorLock = False
        Me.CtlShelves9.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves9.Fliped = False
        Me.CtlShelves9.Level = 0
        Me.CtlShelves9.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves9.Name = "CtlShelves9"
        Me.CtlShelves9.OppositeIndex = -1
        Me.CtlShelves9.Partnumber = Nothing
        Me.CtlShelves9.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves9.Placed = False
        Me.CtlShelves9.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves9.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves9.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves9.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves9.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves9.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves9.Side = 0
        Me.CtlShelves9.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves9.TabIndex = 62
        Me.CtlShelves9.TopLocation = 0
        Me.CtlShelves9.Visible = False
        Me.CtlShelves9.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves10
        '
        Me.CtlShelves10.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves10.BaseCaseIndex = -1
        Me.CtlShelves10.DoorLock = False
        Me.CtlShelves10.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves10.Fliped = False
        Me.CtlShelves10.Level = 0
        Me.CtlShelves10.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves10.Name = "CtlShelves10"
        Me.CtlShelves10.OppositeIndex = -1
        Me.CtlShelves10.Partnumber = Nothing
        Me.CtlShelves10.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves10.Placed = False
        Me.CtlShelves10.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves10.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves10.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves10.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves10.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves10.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves10.Side = 0
        Me.CtlShelves10.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves10.TabIndex = 61
        Me.CtlShelves10.TopLocation = 0
        Me.CtlShelves10.Visible = False
        Me.CtlShelves10.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves11
        '
        Me.CtlShelves11.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves11.BaseCaseIndex = -1
        Me.CtlShelves11.DoorLock = False
        Me.CtlShelves11.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves11.Fliped = False
        Me.CtlShelves11.Level = 0
        Me.CtlShelves11.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves11.Name = "CtlShelves11"
        Me.CtlShelves11.OppositeIndex = -1
        Me.CtlShelves11.Partnumber = Nothing
        Me.CtlShelves11.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves11.Placed = False
        Me.CtlShelves11.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves11.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves11.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves11.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves11.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves11.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves11.Side = 0
        Me.CtlShelves11.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves11.TabIndex = 60
        Me.CtlShelves11.TopLocation = 0
        Me.CtlShelves11.Visible = False
        Me.CtlShelves11.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves12
        '
        Me.CtlShelves12.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves12.BaseCaseIndex = -1
        Me.CtlShelves12.DoorLock = False
        Me.CtlShelves12.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves12.Fliped = False
        Me.CtlShelves12.Level = 0
        Me.CtlShelves12.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves12.Name = "CtlShelves12"
        Me.CtlShelves12.OppositeIndex = -1
        Me.CtlShelves12.Partnumber = Nothing
        Me.CtlShelves12.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves12.Placed = False
        Me.CtlShelves12.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves12.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves12.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves12.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves12.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves12.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves12.Side = 0
        Me.CtlShelves12.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves12.TabIndex = 59
        Me.CtlShelves12.TopLocation = 0
        Me.CtlShelves12.Visible = False
        Me.CtlShelves12.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves13
        '
        Me.CtlShelves13.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves13.BaseCaseIndex = -1
        Me.CtlShelves13.DoorLock = False
        Me.CtlShelves13.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves13.Fliped = False
        Me.CtlShelves13.Level = 0
        Me.CtlShelves13.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves13.Name = "CtlShelves13"
        Me.CtlShelves13.OppositeIndex = -1
        Me.CtlShelves13.Partnumber = Nothing
        Me.CtlShelves13.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves13.Placed = False
        Me.CtlShelves13.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves13.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves13.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves13.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves13.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves13.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves13.Side = 0
        Me.CtlShelves13.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves13.TabIndex = 58
        Me.CtlShelves13.TopLocation = 0
        Me.CtlShelves13.Visible = False
        Me.CtlShelves13.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves14
        '
        Me.CtlShelves14.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves14.BaseCaseIndex = -1
        Me.CtlShelves14.DoorLock = False
        Me.CtlShelves14.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves14.Fliped = False
        Me.CtlShelves14.Level = 0
        Me.CtlShelves14.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves14.Name = "CtlShelves14"
        Me.CtlShelves14.OppositeIndex = -1
        Me.CtlShelves14.Partnumber = Nothing
        Me.CtlShelves14.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves14.Placed = False
        Me.CtlShelves14.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves14.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves14.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves14.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves14.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves14.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves14.Side = 0
        Me.CtlShelves14.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves14.TabIndex = 57
        Me.CtlShelves14.TopLocation = 0
        Me.CtlShelves14.Visible = False
        Me.CtlShelves14.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves15
        '
        Me.CtlShelves15.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves15.BaseCaseIndex = -1
        Me.CtlShelves15.DoorLock = False
        Me.CtlShelves15.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves15.Fliped = False
        Me.CtlShelves15.Level = 0
        Me.CtlShelves15.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves15.Name = "CtlShelves15"
        Me.CtlShelves15.OppositeIndex = -1
        Me.CtlShelves15.Partnumber = Nothing
        Me.CtlShelves15.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves15.Placed = False
        Me.CtlShelves15.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves15.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves15.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves15.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves15.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves15.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves15.Side = 0
        Me.CtlShelves15.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves15.TabIndex = 56
        Me.CtlShelves15.TopLocation = 0
        Me.CtlShelves15.Visible = False
        Me.CtlShelves15.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves16
        '
        Me.CtlShelves16.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves16.BaseCaseIndex = -1
        Me.CtlShelves16.DoorLock = False
        Me.CtlShelves16.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves16.Fliped = False
        Me.CtlShelves16.Level = 0
        Me.CtlShelves16.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves16.Name = "CtlShelves16"
        Me.CtlShelves16.OppositeIndex = -1
        Me.CtlShelves16.Partnumber = Nothing
        Me.CtlShelves16.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves16.Placed = False
        Me.CtlShelves16.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves16.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves16.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves16.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves16.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves16.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves16.Side = 0
        Me.CtlShelves16.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves16.TabIndex = 55
        Me.CtlShelves16.TopLocation = 0
        Me.CtlShelves16.Visible = False
        Me.CtlShelves16.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves5
        '
        Me.CtlShelves5.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves5.BaseCaseIndex = -1
        Me.CtlShelves5.DoorLock = False
        Me.CtlShelves5.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves5.Fliped = False
        Me.CtlShelves5.Level = 0
        Me.CtlShelves5.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves5.Name = "CtlShelves5"
        Me.CtlShelves5.OppositeIndex = -1
        Me.CtlShelves5.Partnumber = Nothing
        Me.CtlShelves5.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves5.Placed = False
        Me.CtlShelves5.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves5.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves5.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves5.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves5.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves5.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves5.Side = 0
        Me.CtlShelves5.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves5.TabIndex = 54
        Me.CtlShelves5.TopLocation = 0
        Me.CtlShelves5.Visible = False
        Me.CtlShelves5.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves6
        '
        Me.CtlShelves6.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves6.BaseCaseIndex = -1
        Me.CtlShelves6.DoorLock = False
        Me.CtlShelves6.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves6.Fliped = False
        Me.CtlShelves6.Level = 0
        Me.CtlShelves6.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves6.Name = "CtlShelves6"
        Me.CtlShelves6.OppositeIndex = -1
        Me.CtlShelves6.Partnumber = Nothing
        Me.CtlShelves6.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves6.Placed = False
        Me.CtlShelves6.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves6.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves6.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves6.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves6.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves6.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves6.Side = 0
        Me.CtlShelves6.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves6.TabIndex = 53
        Me.CtlShelves6.TopLocation = 0
        Me.CtlShelves6.Visible = False
        Me.CtlShelves6.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves7
        '
        Me.CtlShelves7.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves7.BaseCaseIndex = -1
        Me.CtlShelves7.DoorLock = False
        Me.CtlShelves7.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves7.Fliped = False
        Me.CtlShelves7.Level = 0
        Me.CtlShelves7.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves7.Name = "CtlShelves7"
        Me.CtlShelves7.OppositeIndex = -1
        Me.CtlShelves7.Partnumber = Nothing
        Me.CtlShelves7.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves7.Placed = False
        Me.CtlShelves7.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves7.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves7.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves7.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves7.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves7.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves7.Side = 0
        Me.CtlShelves7.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves7.TabIndex = 52
        Me.CtlShelves7.TopLocation = 0
        Me.CtlShelves7.Visible = False
        Me.CtlShelves7.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves8
        '
        Me.CtlShelves8.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves8.BaseCaseIndex = -1
        Me.CtlShelves8.DoorLock = False
        Me.CtlShelves8.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves8.Fliped = False
        Me.CtlShelves8.Level = 0
        Me.CtlShelves8.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves8.Name = "CtlShelves8"
        Me.CtlShelves8.OppositeIndex = -1
        Me.CtlShelves8.Partnumber = Nothing
        Me.CtlShelves8.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves8.Placed = False
        Me.CtlShelves8.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves8.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves8.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves8.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves8.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves8.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves8.Side = 0
        Me.CtlShelves8.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves8.TabIndex = 51
        Me.CtlShelves8.TopLocation = 0
        Me.CtlShelves8.Visible = False
        Me.CtlShelves8.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves3
        '
        Me.CtlShelves3.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves3.BaseCaseIndex = -1
        Me.CtlShelves3.DoorLock = False
        Me.CtlShelves3.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves3.Fliped = False
        Me.CtlShelves3.Level = 0
        Me.CtlShelves3.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves3.Name = "CtlShelves3"
        Me.CtlShelves3.OppositeIndex = -1
        Me.CtlShelves3.Partnumber = Nothing
        Me.CtlShelves3.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves3.Placed = False
        Me.CtlShelves3.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves3.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves3.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves3.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves3.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves3.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves3.Side = 0
        Me.CtlShelves3.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves3.TabIndex = 50
        Me.CtlShelves3.TopLocation = 0
        Me.CtlShelves3.Visible = False
        Me.CtlShelves3.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves4
        '
        Me.CtlShelves4.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves4.BaseCaseIndex = -1
        Me.CtlShelves4.DoorLock = False
        Me.CtlShelves4.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves4.Fliped = False
        Me.CtlShelves4.Level = 0
        Me.CtlShelves4.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves4.Name = "CtlShelves4"
        Me.CtlShelves4.OppositeIndex = -1
        Me.CtlShelves4.Partnumber = Nothing
        Me.CtlShelves4.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves4.Placed = False
        Me.CtlShelves4.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves4.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves4.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves4.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves4.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves4.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves4.Side = 0
        Me.CtlShelves4.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves4.TabIndex = 49
        Me.CtlShelves4.TopLocation = 0
        Me.CtlShelves4.Visible = False
        Me.CtlShelves4.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves2
        '
        Me.CtlShelves2.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves2.BaseCaseIndex = -1
        Me.CtlShelves2.DoorLock = False
        Me.CtlShelves2.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
        Me.CtlShelves2.Fliped = False
        Me.CtlShelves2.Level = 0
        Me.CtlShelves2.Location = New System.Drawing.Point(22, 247)
        Me.CtlShelves2.Name = "CtlShelves2"
        Me.CtlShelves2.OppositeIndex = -1
        Me.CtlShelves2.Partnumber = Nothing
        Me.CtlShelves2.Placeable = clsPatterns.PlaceMent.Default_Place
        Me.CtlShelves2.Placed = False
        Me.CtlShelves2.ShelfBacker = ctlShelves.ShelfBackers.None
        Me.CtlShelves2.ShelfDoor = ctlShelves.ShelfDoorOptions.None
        Me.CtlShelves2.ShelfHeight = ctlShelves.ShelfHeights.SH_16
        Me.CtlShelves2.ShelfOption = ctlShelves.ShelfSurfaceOptions.Veneer
        Me.CtlShelves2.ShelfType = ctlShelves.ShelfTypes.None
        Me.CtlShelves2.ShelfWidth = clsPatterns.CaseWidths.CW_60
        Me.CtlShelves2.Side = 0
        Me.CtlShelves2.Size = New System.Drawing.Size(119, 32)
        Me.CtlShelves2.TabIndex = 48
        Me.CtlShelves2.TopLocation = 0
        Me.CtlShelves2.Visible = False
        Me.CtlShelves2.WorkSurfaceHeight = 0.0R
        '
        'CtlShelves1
        '
        Me.CtlShelves1.BackColor = System.Drawing.Color.SaddleBrown
        Me.CtlShelves1.BaseCaseIndex = -1
        Me.CtlShelves1.DoorLock = False
        Me.CtlShelves1.DoorSets = ctlShelves.ShelfDoorSets.Sets_24_widths
    End Sub

End Class
