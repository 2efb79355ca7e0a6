Imports System.Drawing.Drawing2D
''' <summary>
''' Draws one stanchion kit as a Windows Forms control: dashed plan marks in top view, or shaded
''' posts, parts, slot lines and a caption in side view. Setters for kit type, height, width, slot
''' layout and orientation resize the control and request a repaint. OnPaint picks its shapes from
''' those values plus the facing and placement state inherited from Storage. The Configuration
''' setter rewrites the slot layout, so assign it before AccessoryFunctionality. ZIP turns Level
''' into an elevation from the shared cBase, cStorageTop and cStanchionKit arrays, adding the
''' ActuallyHeight of lower kits, which KitHeight sets only in side view.
''' </summary>
Public Class StanchionKit
    Inherits Storage
    ''' <summary>
    ''' Each value doubles as the control's pixel height in side view, because KitHeight assigns it
    ''' to Height. KitHeightCode and the ActuallyHeight table key on the same members, so a new
    ''' height needs an entry in both.
    ''' </summary>
    Public Enum StanchionKitHeights
        ''' <summary>
        ''' The pixel values run from 50 to 90, while KitHeight maps the same members to physical
        ''' heights of 9.91 to 17.91. That is close to five pixels per unit but not exact: SH_10
        ''' gives about 5.05 and SH_18 about 5.03, so the side-view drawing is only roughly to
        ''' scale.
        ''' </summary>
        SH_10 = 50
        SH_11 = 56
        SH_12 = 60
        SH_15 = 72
        SH_16 = 80
        SH_18 = 90
    End Enum
    ''' <summary>
    ''' In both views the Dual options put one kit end on each edge band, while InLine keeps both
    ''' ends on the same band.
    ''' </summary>
    Public Enum FunctionOption
        ''' <summary>
        ''' The numbers do not follow left-to-right order, since DualRight is 2 and DualLeft 3. The
        ''' comparisons inside this class use the member names, so the numbers play no part in them.
        ''' </summary>
        InLine = 1
        DualLeft = 3
        DualRight = 2
    End Enum
    ''' <summary>
    ''' The Configuration setter gives N to kits G and H and A to every other kit, so any other
    ''' layout must be assigned after Configuration. N is the zero value, so a field of this type
    ''' that was never assigned holds N, and no drawing branch in either view has a case for it.
    ''' </summary>
    Public Enum AccessorySlotFunctionality
        A = 1   'Single wall mount
        B = 2   'Single wall mount
        C = 3   'Double Wall Mount
        D = 4   'Double Unit NarWall Mount 7.5
        E = 5   'Double Unit NarWall Mount 7.5
        F = 6   'Double Unit NarWall Mount 7.5
        L = 7   'Triple Wall Mount
        ''' <summary>
        ''' R carries no trailing note. OnPaint draws the same kit parts for R as for A but never
        ''' any slot lines, and in top view it is grouped with A for kits M and N.
        ''' </summary>
        R = 8
        ''' <summary>
        ''' Being the zero member, N is also what CType of 0 to this enum yields.
        ''' </summary>
        N = 0
    End Enum
    ''' <summary>
    ''' The constructor resets only the first three of the four entries; the fourth keeps this
    ''' initializer.
    ''' </summary>
    Public spanBaseIndex() As Integer = {-1, -1, -1, -1}
    Public Span As Integer = 0
    ''' <summary>
    ''' HutchShelfIndex and overheadIndex stay -1 until set. OnPaint prints a part number only when
    ''' the index is 0 or more.
    ''' </summary>
    Public HutchShelfIndex As Integer = -1
    ''' <summary>
    ''' ZIP uses Level to pick its formula: 1, 2 and 3 each have a case, and any other value,
    ''' including the default 0, makes ZIP return zero.
    ''' </summary>
    Public Level As Integer
    Public firstStanchionkitIndex As Integer = -1
    ''' <summary>
    ''' When it is 0 or more, top-view painting uses it directly as an index into
    ''' mDeclare.cOverhead, so it must stay within that array's bounds while hasOverhead is True.
    ''' </summary>
    Public overheadIndex As Integer = -1
    Public nextStanchionKitIndex As Integer = -1
    ''' <summary>
    ''' Set only by Configuration's setter.
    ''' </summary>
    Public canResize As Boolean
    Public Fliped As Boolean = False
    ''' <summary>
    ''' These backing fields start at kit G, SH_10, BW_24, slot N and InLine. _kit is initialised
    ''' without running the Configuration setter, so canResize keeps its default False and
    ''' _accessorySlot keeps N, which is exactly what that setter would give a G kit.
    ''' </summary>
    Dim _kit As cStorage.StanchionKits = cStorage.StanchionKits.G
    Dim _height As StanchionKitHeights = StanchionKitHeights.SH_10
    Dim _width As cStorage.StorageWidth = cStorage.StorageWidth.BW_24
    Dim _accessorySlot As AccessorySlotFunctionality = AccessorySlotFunctionality.N
    Dim _functionOption As FunctionOption = FunctionOption.InLine
    ''' <summary>
    ''' Both flags start False, so a new kit draws no hutch or overhead border in top view, and it
    ''' keeps the dashed top line in side view.
    ''' </summary>
    Dim _hasOverhead As Boolean = False
    Dim _hasHutchShelf As Boolean
    ''' <summary>
    ''' The default width and height are applied through the property setters rather than the
    ''' backing fields. The control's size, and ActuallyHeight in side view, therefore follow the
    ''' same rules here as they do for any later change.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' InitializeComponent must run first. Its 154 x 118 size is then replaced through the
        ' setters below, which size the control from the default width and height.
        With Me
            .BackColor = Color.Transparent
            .kitWidth = cStorage.StorageWidth.BW_24
            ' If the inherited TopView is already True when this runs, the control becomes 45
            ' pixels tall and ActuallyHeight is not set. It then stays at whatever Storage gives
            ' it until KitHeight is assigned again in side view.
            .KitHeight = StanchionKitHeights.SH_10
            ' These flags make OnPaint draw everything itself, through a back buffer.
            .SetStyle(ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer, True)
        End With
        Dim index As Integer
        For index = 0 To 2
            spanBaseIndex(index) = -1
        Next
    End Sub
    ''' <summary>
    ''' OnPaint is the only reader of this flag in this class. It selects the saddle-brown border
    ''' and overhead part number in top view, and in side view it suppresses the dashed top line.
    ''' </summary>
    Public Property hasOverhead() As Boolean
        Get
            Return _hasOverhead
        End Get
        Set(ByVal value As Boolean)
            ' The field is stored before the repaint so that the synchronous paint triggered by
            ' Refresh already sees the new value.
            _hasOverhead = value
            ' Refresh repaints at once, unlike the Invalidate used by the other setters, so the
            ' border shows before the setter returns.
            Me.Refresh()
        End Set
    End Property
    ''' <summary>
    ''' Mirrors hasOverhead with a gold border and the hutch shelf part number, and it also hides
    ''' the side-view top line when True.
    ''' </summary>
    Public Property hasHutchShelf() As Boolean
        Get
            Return _hasHutchShelf
        End Get
        Set(ByVal value As Boolean)
            _hasHutchShelf = value
            ' Same immediate repaint as hasOverhead, so the gold border appears before the setter
            ' returns.
            Me.Refresh()
        End Set
    End Property
    ''' <summary>
    ''' Nothing is cached: each read walks the shared arrays again. A change to a lower kit's
    ''' ActuallyHeight therefore shows up on the next read of every kit stacked above it.
    ''' </summary>
    Public ReadOnly Property ZIP() As Double
        Get
            ' Elevation stacks up from the storage top. Level 1 sits 1.18 above the top's ZIP, and
            ' each higher level adds the ActuallyHeight of every kit below it plus 0.75 per joint.
            ' For a top at 29.5 with an SH_10 kit (9.91) on level 1, a level-2 kit gets 29.5 +
            ' 1.18 + 9.91 + 0.75 = 41.34.
            If Placed Then
                ' FirstBaseIndex comes from Storage. Whenever Placed is True it must be a valid
                ' index into cBase, and that base's StorageTopIndex must be valid in cStorageTop.
                Dim bIdx As Integer = FirstBaseIndex
                Dim h As Double = 1.18
                ' Level selects how many lower kits are added: none for level 1, one for level 2
                ' and two for level 3.
                Select Case Level
                    Case 1
                        ' Level 1 depends only on the storage top. It is therefore the one level
                        ' whose ZIP is correct before any kit has been entered in the base's
                        ' StanchionKitsIndex.
                        Return cStorageTop(cBase(bIdx).StorageTopIndex).ZIP + h
                    Case 2
                        ' StanchionKitsIndex(1) and (2) point at the kits on levels 1 and 2 of the
                        ' same base, so those entries must already be filled before a higher level
                        ' asks for its ZIP.
                        Return cStorageTop(cBase(bIdx).StorageTopIndex).ZIP + h + cStanchionKit(cBase(bIdx).StanchionKitsIndex(1)).ActuallyHeight + 0.75
                    Case 3
                        ' Level 3 repeats the level-2 sum, then adds the level-2 kit's
                        ' ActuallyHeight and another 0.75. With a 29.5 top, SH_10 on level 1 and
                        ' SH_12 on level 2: 29.5 + 1.18 + 9.91 + 0.75 + 11.91 + 0.75 = 54.0.
                        Return cStorageTop(cBase(bIdx).StorageTopIndex).ZIP + h + cStanchionKit(cBase(bIdx).StanchionKitsIndex(1)).ActuallyHeight + 0.75 + cStanchionKit(cBase(bIdx).StanchionKitsIndex(2)).ActuallyHeight + 0.75
                End Select
            End If
            ' Unplaced kits, and any Level outside 1 to 3, report zero.
            Return 0.0
        End Get
    End Property
    ''' <summary>
    ''' OnPaint reads this for kits G, H, P and Q and for both captions. The M and N drawings ignore
    ''' it in both views.
    ''' </summary>
    Public Property Orientation() As FunctionOption
        Get
            Return _functionOption
        End Get
        Set(ByVal value As FunctionOption)
            ' Only the picture is updated here; the orientation rules and canResize from
            ' Configuration are not applied again.
            _functionOption = value
            ' Invalidate only marks the control for repainting, so a run of property changes made
            ' together results in a single OnPaint.
            Me.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' The value is not checked against the kit. Any combination the drawing code has no case for
    ''' simply paints the kit's parts with no slot lines, or nothing extra at all.
    ''' </summary>
    Public Property AccessoryFunctionality() As AccessorySlotFunctionality
        Get
            Return _accessorySlot
        End Get
        Set(ByVal value As AccessorySlotFunctionality)
            _accessorySlot = value
            Me.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Picks the kit type. From it the setter derives the slot layout and canResize and, for M and
    ''' N and sometimes P, the orientation.
    ''' </summary>
    Public Property Configuration() As cStorage.StanchionKits
        Get
            Return _kit
        End Get
        Set(ByVal value As cStorage.StanchionKits)
            ' Every branch overwrites AccessoryFunctionality. Assign Configuration first and the
            ' accessory slot afterwards, or the slot choice is lost.
            _kit = value
            ' P's branch reads the current Orientation. When a Dual P under 240 pixels is wanted,
            ' set Orientation before Configuration; setting it afterwards leaves canResize at the
            ' InLine value, False.
            Select Case _kit
                Case cStorage.StanchionKits.G
                    ' G gets no slot layout and a fixed size, and it keeps its current
                    ' orientation, so a G can still be drawn Dual.
                    Me.AccessoryFunctionality = AccessorySlotFunctionality.N
                    Me.canResize = False
                Case cStorage.StanchionKits.H
                    ' H differs from G only in being resizable.
                    Me.AccessoryFunctionality = AccessorySlotFunctionality.N
                    Me.canResize = True
                Case cStorage.StanchionKits.M
                    Me.AccessoryFunctionality = AccessorySlotFunctionality.A
                    ' Forcing InLine for M affects only the caption text, because neither view's M
                    ' drawing reads Orientation.
                    Me.Orientation = FunctionOption.InLine
                    Me.canResize = False
                ' For example, a 200-pixel InLine P stays InLine with canResize False. At 240
                ' pixels the same kit becomes DualLeft with canResize True. A 200-pixel P already
                ' set to DualRight keeps that orientation and also gets canResize True.
                Case cStorage.StanchionKits.P
                    Me.AccessoryFunctionality = AccessorySlotFunctionality.A
                    ' For kit P, widths of 240 pixels and up cannot stay InLine and are switched
                    ' to DualLeft. That is 48 inches at the five pixels per inch the unplaced
                    ' caption uses.
                    If CInt(kitWidth) >= 240 AndAlso Me.Orientation = FunctionOption.InLine Then Me.Orientation = FunctionOption.DualLeft
                    ' canResize is worked out only in this setter. Changing Orientation later
                    ' through its own setter leaves it as it was.
                    If Me.Orientation = FunctionOption.InLine Then Me.canResize = False Else Me.canResize = True
                Case cStorage.StanchionKits.N
                    ' N and M force InLine, while G and H keep whatever orientation was already
                    ' set.
                    Me.Orientation = FunctionOption.InLine
                    ' N ends up with the same slot layout as M but is resizable.
                    Me.AccessoryFunctionality = AccessorySlotFunctionality.A
                    Me.canResize = True
                ' This branch covers Q and any other kit value.
                Case Else
                    Me.AccessoryFunctionality = AccessorySlotFunctionality.A
                    Me.canResize = True
            End Select
            Me.Invalidate()
        End Set
    End Property
    Public ReadOnly Property Kit() As String
        Get
            ' Gives the enum name with a prefix, for example Kit_G. The placed side-view caption
            ' shows this string.
            Return "Kit_" & Configuration.ToString
        End Get
    End Property
    Public Property KitHeight() As StanchionKitHeights
        Get
            Return _height
        End Get
        Set(ByVal value As StanchionKitHeights)
            ' _height is stored in both views, so KitHeightCode and the side-view captions follow
            ' the new value even when it is set in top view.
            _height = value
            ' In top view the control is a fixed 45 pixels tall and ActuallyHeight is left
            ' untouched. A height chosen only while in top view therefore does not reach the ZIP
            ' of kits stacked above until it is set again in side view.
            If Me.TopView Then
                Me.Height = 45
            Else
                ' The enum value is the side-view pixel height, so SH_15 makes the control 72
                ' pixels tall.
                Me.Height = value
                ' A value outside the enum leaves ActuallyHeight unchanged, while the Height
                ' assignment above it still uses the raw number as pixels.
                Select Case _height
                    Case StanchionKitHeights.SH_10
                        ' ActuallyHeight is the physical height that ZIP adds up, and it is
                        ' separate from the pixel height set above.
                        Me.ActuallyHeight = 9.91
                    Case StanchionKitHeights.SH_11
                        Me.ActuallyHeight = 11.25
                    Case StanchionKitHeights.SH_12
                        Me.ActuallyHeight = 11.91
                    Case StanchionKitHeights.SH_15
                        Me.ActuallyHeight = 14.5
                    Case StanchionKitHeights.SH_16
                        Me.ActuallyHeight = 15.91
                    Case StanchionKitHeights.SH_18
                        Me.ActuallyHeight = 17.91
                End Select
            End If
            Me.Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Unlike Kit, this returns the bare enum name, such as G, with no prefix.
    ''' </summary>
    Public ReadOnly Property Caption() As String
        Get
            Return Configuration.ToString
        End Get
    End Property
    ''' <summary>
    ''' Gives a one-letter code for the stored height. Each of the six heights has its own letter,
    ''' and the letters do not follow height order.
    ''' </summary>
    Public ReadOnly Property KitHeightCode() As String
        Get
            ' Reads the backing field directly, so the code reflects a height set in either view.
            Select Case _height
                Case StanchionKitHeights.SH_10
                    Return "E"
                Case StanchionKitHeights.SH_11
                    Return "M"
                Case StanchionKitHeights.SH_12
                    Return "N"
                Case StanchionKitHeights.SH_15
                    Return "U"
                Case StanchionKitHeights.SH_16
                    Return "P"
                Case StanchionKitHeights.SH_18
                    Return "F"
                Case Else
                    ' Values outside the enum fall back to the SH_10 code.
                    Return "E"
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Width is set in both views, whereas Height is fixed at 45 in top view. A kit's width
    ''' therefore looks the same in plan and in side view.
    ''' </summary>
    Public Property kitWidth() As cStorage.StorageWidth
        Get
            Return _width
        End Get
        Set(ByVal value As cStorage.StorageWidth)
            _width = value
            ' The enum value is the control width in pixels. The unplaced caption divides it by
            ' five to show inches.
            Me.Width = value
            Me.Invalidate()
        End Set
    End Property
    'Drawing Methods------------------------------------------------------
    Private Sub DrawSlots(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer, ByVal h As Integer, ByVal pn As Pen)
        ' Draws one line every 4 pixels, starting 1 pixel below y1 and y2 and going no further
        ' than h below them. With h = 28 the offsets are 1, 5 ... 25, giving seven lines; an h
        ' below 1 draws nothing.
        Dim index As Integer
        'draw accessory ut part
        For index = 1 To h Step 4
            ' Every call in this class passes the same value for y1 and y2, so each slot line is
            ' horizontal, running from x1 to x2.
            g.DrawLine(pn, x1, y1 + index, x2, y2 + index)
        Next
    End Sub
    ''' <summary>
    ''' Draws two parallel lines from x L to x r, at heights y1 and y2. r may lie left of L.
    ''' </summary>
    Private Sub DrawKitX(ByVal g As Graphics, ByVal pn_dash As Pen, ByVal L As Integer, ByVal y1 As Integer, ByVal y2 As Integer, ByVal r As Integer)
        ' In top view these two lines form one edge band of a kit end, for example y 10 and 14 for
        ' the top band.
        g.DrawLine(pn_dash, L, y1, r, y1)
        g.DrawLine(pn_dash, L, y2, r, y2)
    End Sub
    ''' <summary>
    ''' Draws two vertical lines at x m1 and m2, spanning y1 to y2.
    ''' </summary>
    Private Sub DrawKitY(ByVal g As Graphics, ByVal pn_dash As Pen, ByVal m1 As Integer, ByVal y1 As Integer, ByVal y2 As Integer, ByVal m2 As Integer)
        ' Used only in top view, to draw the centre pair at m and m1 from T1 to B1 for kits H, N
        ' and Q.
        g.DrawLine(pn_dash, m1, y1, m1, y2)
        g.DrawLine(pn_dash, m2, y1, m2, y2)
    End Sub
    ''' <summary>
    ''' Top view draws the kit's plan as dashed marks inside fixed rails. Side view draws posts and
    ''' slots with FillPolygonShadow and adds a caption. Selection and hover marks come last in each
    ''' view so they sit on top.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' e.Graphics belongs to the paint event and is not disposed here. Only the pens created
        ' with New inside this method are disposed.
        Dim _graphics As System.Drawing.Graphics = e.Graphics
        ' Both are shared stock pens from the Pens class, so they are used freely and never
        ' disposed. pnSlot colours the olive A, B and C slots, and pn_White the D, E and F slots.
        Dim pnSlot As Pen = Pens.Olive, pn_White As Pen = Pens.White
        With Me
            ' TopView is inherited state. Both branches size their coordinates from the current
            ' Width and Height, so they rely on KitHeight having fixed Height at 45 in top view.
            If Me.TopView Then
                ' The fill rectangle is one pixel short in each direction, so the last column and
                ' row of the control stay unpainted.
                Dim r As New Rectangle(0, 0, Me.Width - 1, Me.Height - 1)
                ' Side one gets the lighter forest green, and any other location gets dark green.
                If .StorageLocation = cStorage.StorageLocations.SideOne Then
                    _graphics.FillRectangle(System.Drawing.Brushes.ForestGreen, r)
                Else
                    _graphics.FillRectangle(System.Drawing.Brushes.DarkGreen, r)
                End If

                ' The rails sit at x 4 and 8 on the left. T1 puts the top of every rail 4 pixels
                ' down.
                Dim L1 As Integer = 4, L2 As Integer = 8
                Dim T1 As Integer = 4
                ' B1, W1 and W2 mirror T1, L1 and L2 from the far edges: 4 or 8 pixels in from the
                ' last pixel index. For Height 45, B1 is 40. For Width 120, W1 is 115 and W2 is
                ' 111.
                Dim B1 As Integer = Me.Height - 5
                Dim W1 As Integer = Me.Width - 5
                Dim W2 As Integer = Me.Width - 9
                Dim w As Integer, h As Integer, m As Integer, m1 As Integer, K As Integer, K1 As Integer
                Dim Y1 As Integer, Y2 As Integer, DY As Integer, Dx As Integer
                ' / is floating division and the assignment rounds half to even. For the 45-pixel
                ' top view, K = 45/2 - 2 = 20.5 rounds to 20, and K1 = 24.5 rounds to 24.
                K = Me.Height / 2 - 2
                K1 = Me.Height / 2 + 2
                ' m and m1 sit 2 pixels either side of the horizontal centre, so a 120-pixel
                ' control gets m = 58 and m1 = 62.
                m = Me.Width / 2 - 2
                m1 = Me.Width / 2 + 2
                ' Y1/Y2 form a band 10 to 14 pixels below the top edge, and DY/Dx form one 10 to
                ' 14 pixels above the bottom; with Height 45 these are 35 and 31. The facing flips
                ' which band each kit end uses.
                Y1 = 10
                Y2 = 14
                DY = Me.Height - 10
                ' DY is the outer line and Dx the inner line of the bottom band, so the bottom
                ' band spans the same 4 pixels as Y1 to Y2.
                Dx = DY - 4
                ' h here is half the width, not a height.
                w = Me.Width / 4
                h = .Width / 2
                ' The pen is created on each paint and disposed right after the rails. Every
                ' dashed kit mark must therefore be drawn before that point.
                Dim pn_dash As New Pen(Brushes.Silver, 2)
                pn_dash.DashStyle = Drawing2D.DashStyle.Dash
                pn_dash.DashCap = Drawing2D.DashCap.Flat
                ' The silver brush only seeds the pen. The marks end up fuchsia and 2 pixels wide.
                pn_dash.Color = Color.Fuchsia
                ' Configurations without a case here get only the rails drawn below.
                Select Case .Configuration
                    Case DRATAREN.cStorage.StanchionKits.G
                        ' For G facing front, InLine puts both ends on the top band. Facing away
                        ' moves both to the bottom band. DualRight puts the left end low and the
                        ' right end high, and DualLeft does the reverse, each mirrored again when
                        ' facing away.
                        If .FacingFront Then
                            Select Case .Orientation
                                Case DRATAREN.StanchionKit.FunctionOption.InLine
                                    DrawKitX(_graphics, pn_dash, L2, Y1, Y2, w)
                                    DrawKitX(_graphics, pn_dash, W2, Y1, Y2, Me.Width - w)
                                Case DRATAREN.StanchionKit.FunctionOption.DualRight
                                    DrawKitX(_graphics, pn_dash, L2, DY, Dx, w)
                                    DrawKitX(_graphics, pn_dash, W2, Y1, Y2, Me.Width - w)
                                Case DRATAREN.StanchionKit.FunctionOption.DualLeft
                                    DrawKitX(_graphics, pn_dash, L2, Y1, Y2, w)
                                    DrawKitX(_graphics, pn_dash, W2, DY, Dx, Me.Width - w)
                            End Select
                        Else
                            Select Case .Orientation
                                Case DRATAREN.StanchionKit.FunctionOption.InLine
                                    ' Facing away, G starts the left end at the inner rail L2, the
                                    ' same as facing front.
                                    DrawKitX(_graphics, pn_dash, L2, DY, Dx, w)
                                    DrawKitX(_graphics, pn_dash, W2, DY, Dx, Me.Width - w)
                                Case DRATAREN.StanchionKit.FunctionOption.DualRight
                                    DrawKitX(_graphics, pn_dash, L2, Y1, Y2, w)
                                    DrawKitX(_graphics, pn_dash, W2, DY, Dx, Me.Width - w)
                                Case DRATAREN.StanchionKit.FunctionOption.DualLeft
                                    DrawKitX(_graphics, pn_dash, L2, DY, Dx, w)
                                    DrawKitX(_graphics, pn_dash, W2, Y1, Y2, Me.Width - w)
                            End Select
                        End If
                    ' H uses the same band choices as G, except that facing away starts its left
                    ' ends at the outer rail L1 instead of L2.
                    Case DRATAREN.cStorage.StanchionKits.H
                        If .FacingFront Then
                            Select Case .Orientation
                                Case DRATAREN.StanchionKit.FunctionOption.InLine
                                    DrawKitX(_graphics, pn_dash, L2, Y1, Y2, w)
                                    DrawKitX(_graphics, pn_dash, W2, Y1, Y2, Me.Width - w)
                                Case DRATAREN.StanchionKit.FunctionOption.DualRight
                                    DrawKitX(_graphics, pn_dash, L2, DY, Dx, w)
                                    DrawKitX(_graphics, pn_dash, W2, Y1, Y2, Me.Width - w)
                                Case DRATAREN.StanchionKit.FunctionOption.DualLeft
                                    DrawKitX(_graphics, pn_dash, L2, Y1, Y2, w)
                                    DrawKitX(_graphics, pn_dash, W2, DY, Dx, Me.Width - w)
                            End Select
                        Else
                            Select Case .Orientation
                                Case DRATAREN.StanchionKit.FunctionOption.InLine
                                    DrawKitX(_graphics, pn_dash, L1, DY, Dx, w)
                                    DrawKitX(_graphics, pn_dash, W2, DY, Dx, Me.Width - w)
                                Case DRATAREN.StanchionKit.FunctionOption.DualRight
                                    DrawKitX(_graphics, pn_dash, L1, Y1, Y2, w)
                                    DrawKitX(_graphics, pn_dash, W2, DY, Dx, Me.Width - w)
                                Case DRATAREN.StanchionKit.FunctionOption.DualLeft
                                    DrawKitX(_graphics, pn_dash, L1, DY, Dx, w)
                                    DrawKitX(_graphics, pn_dash, W2, Y1, Y2, Me.Width - w)
                            End Select
                        End If
                        ' H, N and Q also get the centre pair of lines at m and m1.
                        DrawKitY(_graphics, pn_dash, m, T1, B1, m1)
                    Case DRATAREN.cStorage.StanchionKits.M
                        ' M's top view ignores Orientation, and the slot layout alone picks which
                        ' half is marked.
                        Select Case .AccessoryFunctionality
                            Case AccessorySlotFunctionality.A, AccessorySlotFunctionality.C, AccessorySlotFunctionality.D, AccessorySlotFunctionality.R
                                ' For M, the A/C/D/R layouts mark the right half and the B/E/F/L
                                ' layouts the left half. Facing away mirrors both the side and the
                                ' edge band.
                                If .FacingFront Then DrawKitX(_graphics, pn_dash, W2, Y1, Y2, h) Else DrawKitX(_graphics, pn_dash, L2, DY, Dx, h)
                            ' C falls in the first group and F in this one, so every slot value
                            ' except N marks one half for M.
                            Case AccessorySlotFunctionality.B, AccessorySlotFunctionality.E, AccessorySlotFunctionality.F, AccessorySlotFunctionality.L
                                If .FacingFront Then DrawKitX(_graphics, pn_dash, L2, Y1, Y2, h) Else DrawKitX(_graphics, pn_dash, W2, DY, Dx, h)
                        End Select
                    Case DRATAREN.cStorage.StanchionKits.N
                        Select Case .AccessoryFunctionality
                            ' Unlike M, N has no case for C or F, so those layouts show only the
                            ' centre lines.
                            Case AccessorySlotFunctionality.A, AccessorySlotFunctionality.D, AccessorySlotFunctionality.R
                                If .FacingFront Then DrawKitX(_graphics, pn_dash, W2, Y1, Y2, h) Else DrawKitX(_graphics, pn_dash, L2, DY, Dx, h)
                            Case AccessorySlotFunctionality.B, AccessorySlotFunctionality.E, AccessorySlotFunctionality.L
                                If .FacingFront Then DrawKitX(_graphics, pn_dash, L2, Y1, Y2, h) Else DrawKitX(_graphics, pn_dash, W2, DY, Dx, h)
                        End Select
                        ' Drawn after the half marks and for every N slot value.
                        DrawKitY(_graphics, pn_dash, m, T1, B1, m1)
                    Case DRATAREN.cStorage.StanchionKits.P
                        ' The two halves overlap by dh on each side of the centre, 20 pixels in
                        ' all. Q below meets exactly at the centre.
                        Dim dh As Integer = 10
                        Select Case .Orientation
                            ' P's marks ignore the slot layout and depend only on orientation and
                            ' facing.
                            Case DRATAREN.StanchionKit.FunctionOption.InLine
                                ' InLine P spans the full inner width on one band.
                                If .FacingFront Then DrawKitX(_graphics, pn_dash, W2, Y1, Y2, L2) Else DrawKitX(_graphics, pn_dash, L2, DY, Dx, W2)
                            ' For example, at 240 pixels h is 120. DualLeft facing front draws the
                            ' left half on the top band from x 8 to 130, and the right half on the
                            ' bottom band from x 231 back to 110.
                            Case DRATAREN.StanchionKit.FunctionOption.DualLeft
                                If .FacingFront Then
                                    DrawKitX(_graphics, pn_dash, L2, Y1, Y2, h + dh)
                                    DrawKitX(_graphics, pn_dash, W2, DY, Dx, h - dh)
                                Else
                                    DrawKitX(_graphics, pn_dash, L2, DY, Dx, h + dh)
                                    DrawKitX(_graphics, pn_dash, W2, Y1, Y2, h - dh)
                                End If
                            ' DualRight swaps the bands of DualLeft: facing front, the left half
                            ' is on the bottom band and the right half on the top.
                            Case DRATAREN.StanchionKit.FunctionOption.DualRight
                                If .FacingFront Then
                                    DrawKitX(_graphics, pn_dash, L2, DY, Dx, h + dh)
                                    DrawKitX(_graphics, pn_dash, W2, Y1, Y2, h - dh)
                                Else
                                    DrawKitX(_graphics, pn_dash, L2, Y1, Y2, h + dh)
                                    DrawKitX(_graphics, pn_dash, W2, DY, Dx, h - dh)
                                End If
                        End Select
                    Case DRATAREN.cStorage.StanchionKits.Q
                        ' Q uses the same bands as P, but both halves end exactly at h, and it
                        ' adds the centre lines that P lacks.
                        Select Case .Orientation
                            Case DRATAREN.StanchionKit.FunctionOption.InLine
                                If .FacingFront Then DrawKitX(_graphics, pn_dash, W2, Y1, Y2, L2) Else DrawKitX(_graphics, pn_dash, L2, DY, Dx, W2)
                            Case DRATAREN.StanchionKit.FunctionOption.DualLeft
                                If .FacingFront Then
                                    DrawKitX(_graphics, pn_dash, L2, Y1, Y2, h)
                                    DrawKitX(_graphics, pn_dash, W2, DY, Dx, h)
                                Else
                                    DrawKitX(_graphics, pn_dash, L2, DY, Dx, h)
                                    DrawKitX(_graphics, pn_dash, W2, Y1, Y2, h)
                                End If
                            Case DRATAREN.StanchionKit.FunctionOption.DualRight
                                If .FacingFront Then
                                    DrawKitX(_graphics, pn_dash, L2, DY, Dx, h)
                                    DrawKitX(_graphics, pn_dash, W2, Y1, Y2, h)
                                Else
                                    DrawKitX(_graphics, pn_dash, L2, Y1, Y2, h)
                                    DrawKitX(_graphics, pn_dash, W2, DY, Dx, h)
                                End If
                        End Select
                        ' Drawn after the halves for every Q orientation.
                        DrawKitY(_graphics, pn_dash, m, T1, B1, m1)
                End Select
                ' Rails are drawn after the kit marks so the marks never hide them.
                _graphics.DrawLine(pn_dash, L1, T1, L1, B1)
                _graphics.DrawLine(pn_dash, L2, T1, L2, B1)
                _graphics.DrawLine(pn_dash, W1, T1, W1, B1)
                _graphics.DrawLine(pn_dash, W2, T1, W2, B1)
                ' The dashed pen is released here. The borders below create and dispose pens of
                ' their own.
                pn_dash.Dispose()
                ' Hutch shelf and overhead share the same border and text position. When both are
                ' set, the overhead is drawn second and covers the hutch shelf's.
                If Me.hasHutchShelf Then
                    ' The 5-pixel pen is centred on the rectangle's edge, so part of its width
                    ' falls outside the control and is clipped.
                    Dim p1 As New Pen(System.Drawing.Brushes.Gold, 5)
                    _graphics.DrawRectangle(p1, 0, 0, Me.Width - 1, Me.Height - 1)
                    p1.Dispose()
                    ' At the default -1 the gold border is still drawn, just without a part
                    ' number.
                    If Me.HutchShelfIndex >= 0 Then
                        _graphics.DrawString(mDeclare.cHutchShelf(Me.HutchShelfIndex).Partnumber, Me.Font, System.Drawing.Brushes.White, 0, 2)
                    End If
                End If
                If Me.hasOverhead Then
                    Dim p As New Pen(System.Drawing.Brushes.SaddleBrown, 5)
                    _graphics.DrawRectangle(p, 0, 0, Me.Width - 1, Me.Height - 1)
                    p.Dispose()
                    ' The overhead number is drawn at the same spot, 2 pixels down at the left, so
                    ' it covers any hutch shelf number already there.
                    If Me.overheadIndex >= 0 Then
                        _graphics.DrawString(mDeclare.cOverhead(Me.overheadIndex).Partnumber, Me.Font, System.Drawing.Brushes.White, 0, 2)
                    End If
                End If
                ' The kit's own part number goes just below the centre, clear of the hutch or
                ' overhead number at the top.
                _graphics.DrawString(.Partnumber, Me.Font, System.Drawing.Brushes.White, 0, K1 + 1)
                ' Selection is drawn before hover, so the hover mark lies on top when both apply.
                If Me.SelectCase Then Me.OnSelected(_graphics)
                If Me.MouseOnCase Then Me.OnCase(_graphics)
            Else
                ' BW is the usable height. Back parts end 20 pixels higher than front parts.
                Dim BW As Integer = Me.Height - 2
                ' The caption box starts 2 pixels in and 14 pixels down, and DrawString wraps the
                ' text to its width.
                Dim rc_left As New RectangleF(2, 14, Me.Width - 4, Me.Height - 4)
                ' Row is the left edge of the right post. That post spans Row to Width -
                ' ControlBoard, 2 pixels wide, mirroring the 2-pixel left post at x 0 to 2.
                Dim Row As Integer = Me.Width - 2 - Me.ControlBoard
                ' Slot lines that end at ControlBoardLeft stop 3 pixels short of the right post.
                Dim ControlBoardLeft As Integer = Row - 3
                ' Both grey posts are painted first in side view, placed or not, so everything
                ' drawn later lies over them.
                Call FillPolygonShadow(_graphics, New PointF(0, 0), New PointF(2, 0), _
                                                  New PointF(2, BW + 1), New PointF(0, BW + 1), Storage.StoragePaintComponents.DarkGray)
                Call FillPolygonShadow(_graphics, New PointF(Row, 0), New PointF(Me.Width - Me.ControlBoard, 0), _
                                                  New PointF(Me.Width - Me.ControlBoard, BW + 1), New PointF(Row, BW + 1), Storage.StoragePaintComponents.DarkGray)
                ' Unplaced kits skip all part drawing and show only a gold caption.
                If Me.Placed Then
                    ' A black dashed pen is used for both the set-at-back outline and the top edge
                    ' line. It is disposed once the placed branch is finished.
                    Dim pn_dash As New Pen(Brushes.Black)
                    pn_dash.DashStyle = Drawing2D.DashStyle.Dash
                    ' A kit set at back gets only the dashed outline: no parts, caption, selection
                    ' or hover marks.
                    If Me.SetAtBack Then
                        _graphics.DrawRectangle(pn_dash, 0, 0, Me.Width - 1, Me.Height - 1)
                    Else
                        ' The top dashed line is left out when a hutch shelf or overhead sits
                        ' above the kit.
                        If Not Me.hasHutchShelf And Not Me.hasOverhead Then
                            ' The top edge runs the full width along y 0.
                            _graphics.DrawLine(pn_dash, 0, 0, Me.Width - 1, 0)
                        End If
                        ' w is the centre x. L, at 2, is the left edge of the parts, just clear of
                        ' the left post. r, the right end of back parts, lies CaseLeg - 3 pixels
                        ' in from the right edge.
                        Dim w As Integer = Me.Width / 2, L As Integer = 2, r As Integer = Me.Width - Me.CaseLeg + 3
                        ' K is the width of the single G and H posts, so a left post spans x 2 to
                        ' 12.
                        Dim K As Integer = 10
                        Dim Lm As Integer = w + 3
                        Dim ly As Integer = L + 3
                        Dim rm As Integer = r - 3
                        Dim ry As Integer = w - 4
                        ' The open area's lower edge rises by 20 pixels toward its left side,
                        ' matching the shorter back parts.
                        Call FillPolygonShadow(_graphics, New PointF(Me.Width - Me.CaseLeg - Me.ControlBoard, 0), _
                                                     New PointF(Row, 0), New PointF(Row, BW + 1), New PointF(Me.Width - Me.CaseLeg - Me.ControlBoard, BW - 20 + 1), Storage.StoragePaintComponents.Open)
                        ' With SH_10 (50 pixels), b1 = 48 and b2 = 30. Back pieces then span 2 to
                        ' 32 and front pieces 2 to 48.
                        Dim t As Integer = 2
                        Dim b1 As Integer = BW
                        Dim b2 As Integer = Me.Height - 20
                        ' This 2-pixel black pen draws only the centre line of an InLine P. It is
                        ' disposed at the end of the placed branch.
                        Dim pn As New Pen(Brushes.Black, 2)
                        Dim B As Integer = 1
                        ' In the kit branches below, A, B and C slots are olive and drawn only
                        ' when facing front. D, E and F slots are white and drawn on both faces. L
                        ' and R draw no slots.
                        Select Case Me.Configuration
                            ' G and H share one post layout. KitBack posts end at b2 + t, while
                            ' KitFront posts run the full height from t to b1.
                            Case DRATAREN.cStorage.StanchionKits.G, DRATAREN.cStorage.StanchionKits.H
                                Select Case Me.Orientation
                                    ' InLine facing front gives two back posts, one at the left
                                    ' edge and one ending at r. Facing away gives two front posts,
                                    ' the right one ending at the right post's edge, Row.
                                    Case DRATAREN.StanchionKit.FunctionOption.InLine
                                        If Me.FacingFront Then
                                            Call FillPolygonShadow(_graphics, New PointF(L, b2 + t), New PointF(L, t), _
                                                                  New PointF(L + K, t), New PointF(L + K, b2 + t), Storage.StoragePaintComponents.KitBack)
                                            Call FillPolygonShadow(_graphics, New PointF(r - K, t), New PointF(r - K, b2 + t), _
                                                                  New PointF(r, b2 + t), New PointF(r, t), Storage.StoragePaintComponents.KitBack)
                                        Else
                                            Call FillPolygonShadow(_graphics, New PointF(L, t), New PointF(L, b1), _
                                                                  New PointF(L + K, b1), New PointF(L + K, t), Storage.StoragePaintComponents.KitFront)
                                            Call FillPolygonShadow(_graphics, New PointF(Row, t), New PointF(Row, b1), _
                                                                  New PointF(Row - K, b1), New PointF(Row - K, t), Storage.StoragePaintComponents.KitFront)
                                        End If
                                    ' Each Dual option pairs one back post with one front post,
                                    ' and facing away swaps which side gets which.
                                    Case DRATAREN.StanchionKit.FunctionOption.DualRight
                                        If Me.FacingFront Then
                                            Call FillPolygonShadow(_graphics, New PointF(L, t), New PointF(L, b1), _
                                                                  New PointF(L + K, b1), New PointF(L + K, t), Storage.StoragePaintComponents.KitFront)
                                            Call FillPolygonShadow(_graphics, New PointF(r - K, t), New PointF(r - K, b2 + t), _
                                                                  New PointF(r, b2 + t), New PointF(r, t), Storage.StoragePaintComponents.KitBack)
                                        Else
                                            Call FillPolygonShadow(_graphics, New PointF(L, b2 + t), New PointF(L, t), _
                                                                  New PointF(L + K, t), New PointF(L + K, b2 + t), Storage.StoragePaintComponents.KitBack)
                                            Call FillPolygonShadow(_graphics, New PointF(Row, t), New PointF(Row, b1), _
                                                                 New PointF(Row - K, b1), New PointF(Row - K, t), Storage.StoragePaintComponents.KitFront)
                                        End If
                                    Case DRATAREN.StanchionKit.FunctionOption.DualLeft
                                        If Me.FacingFront Then
                                            Call FillPolygonShadow(_graphics, New PointF(L, b2 + t), New PointF(L, t), _
                                                                  New PointF(L + K, t), New PointF(L + K, b2 + t), Storage.StoragePaintComponents.KitBack)
                                            Call FillPolygonShadow(_graphics, New PointF(Row, t), New PointF(Row, b1), _
                                                                New PointF(Row - K, b1), New PointF(Row - K, t), Storage.StoragePaintComponents.KitFront)
                                        Else
                                            Call FillPolygonShadow(_graphics, New PointF(L, t), New PointF(L, b1), _
                                                                  New PointF(L + K, b1), New PointF(L + K, t), Storage.StoragePaintComponents.KitFront)
                                            Call FillPolygonShadow(_graphics, New PointF(r - K, t), New PointF(r - K, b2 + t), _
                                                                  New PointF(r, b2 + t), New PointF(r, t), Storage.StoragePaintComponents.KitBack)
                                        End If
                                End Select
                                ' H adds a 2-pixel grey divider at the centre and an open area
                                ' just left of it.
                                If Me.Configuration = cStorage.StanchionKits.H Then
                                    Call FillPolygonShadow(_graphics, New PointF(w - 1, 0), New PointF(w - 1, BW + 1), _
                                                        New PointF(w + 1, BW + 1), New PointF(w + 1, 0), Storage.StoragePaintComponents.Gray)
                                    ' H's open area sits just left of the centre divider and
                                    ' slopes its lower edge by the same 20 pixels as the main open
                                    ' area.
                                    Call FillPolygonShadow(_graphics, New PointF(w + 1 - CaseLeg, 0), New PointF(w - Me.ControlBoard, 0), _
                                                                        New PointF(w - Me.ControlBoard, BW + 1), New PointF(w + 1 - CaseLeg, BW - 20 + 1), Storage.StoragePaintComponents.Open)
                                End If
                            Case DRATAREN.cStorage.StanchionKits.M
                                ' M splits at w. Facing front, A, D and R put a back part on the
                                ' right half and B, E and L one on the left half. Facing away
                                ' mirrors each to a front part on the other half. C and F have no
                                ' case and get only the centre line.
                                Select Case AccessoryFunctionality
                                    Case AccessorySlotFunctionality.A
                                        If Me.FacingFront Then
                                            Call FillPolygonShadow(_graphics, New PointF(w, b2 + t), New PointF(w, t), _
                                                                  New PointF(r, t), New PointF(r, b2 + t), Storage.StoragePaintComponents.KitBack)
                                            ' The olive lines start 4 pixels down and run b2 - 2
                                            ' pixels, staying inside the back part that ends at b2
                                            ' + t. With b2 = 30 that gives seven lines, at y 5 to
                                            ' 29.
                                            Call DrawSlots(_graphics, Lm, t + 2, rm, t + 2, b2 - 2, pnSlot)
                                        Else
                                            Call FillPolygonShadow(_graphics, New PointF(L, t), New PointF(L, b1), _
                                                                  New PointF(w, b1), New PointF(w, t), Storage.StoragePaintComponents.KitFront)
                                        End If
                                    Case AccessorySlotFunctionality.B
                                        If Me.FacingFront Then
                                            Call FillPolygonShadow(_graphics, New PointF(L, t), New PointF(L, b2 + t), _
                                                                  New PointF(w, b2 + t), New PointF(w, t), Storage.StoragePaintComponents.KitBack)
                                            Call DrawSlots(_graphics, ly, t + 2, ry, t + 2, b2 - 2, pnSlot)
                                        Else
                                            Call FillPolygonShadow(_graphics, New PointF(w, b1), New PointF(w, t), _
                                                                 New PointF(Row, t), New PointF(Row, b1), Storage.StoragePaintComponents.KitFront)
                                        End If
                                    Case AccessorySlotFunctionality.D
                                        If Me.FacingFront Then
                                            Call FillPolygonShadow(_graphics, New PointF(w, b2 + t), New PointF(w, t), _
                                                                 New PointF(r, t), New PointF(r, b2 + t), Storage.StoragePaintComponents.KitBack)
                                            Call DrawSlots(_graphics, Lm, t + 2, rm, t + 2, b2 - 2, pn_White)
                                        Else
                                            Call FillPolygonShadow(_graphics, New PointF(L, t), New PointF(L, b1), _
                                                                New PointF(w, b1), New PointF(w, t), _
                                                                Storage.StoragePaintComponents.KitFront)
                                            ' The front part is taller, so its slot run uses b1 -
                                            ' 4. With b1 = 48 that is 44 pixels, or eleven lines
                                            ' at offsets 1 to 41.
                                            Call DrawSlots(_graphics, ly, t + 2, ry, t + 2, b1 - 4, pn_White)
                                        End If
                                    Case AccessorySlotFunctionality.E
                                        If Me.FacingFront Then
                                            Call FillPolygonShadow(_graphics, New PointF(L, t), New PointF(L, b2 + t), _
                                                                 New PointF(w, b2 + t), New PointF(w, t), Storage.StoragePaintComponents.KitBack)
                                            Call DrawSlots(_graphics, ly, t + 2, ry, t + 2, b2 - 2, pn_White)
                                        Else
                                            Call FillPolygonShadow(_graphics, New PointF(w, b1), New PointF(w, t), _
                                                               New PointF(Row, t), New PointF(Row, b1), Storage.StoragePaintComponents.KitFront)
                                            ' E's front part runs from w to Row, so its lines
                                            ' start at Lm and stop at ControlBoardLeft, clear of
                                            ' the right post.
                                            Call DrawSlots(_graphics, Lm, t + 2, ControlBoardLeft, t + 2, b1 - 4, pn_White)
                                        End If
                                    Case AccessorySlotFunctionality.L
                                        If Me.FacingFront Then
                                            Call FillPolygonShadow(_graphics, New PointF(L, t), New PointF(L, b2 + t), _
                                                                      New PointF(w, b2 + t), New PointF(w, t), Storage.StoragePaintComponents.KitBack)
                                        Else
                                            Call FillPolygonShadow(_graphics, New PointF(w, b1), New PointF(w, t), _
                                                                   New PointF(Row, t), New PointF(Row, b1), Storage.StoragePaintComponents.KitFront)
                                        End If
                                    Case AccessorySlotFunctionality.R
                                        If Me.FacingFront Then
                                            Call FillPolygonShadow(_graphics, New PointF(w, b2 + t), New PointF(w, t), _
                                                                 New PointF(r, t), New PointF(r, b2 + t), Storage.StoragePaintComponents.KitBack)
                                        Else
                                            Call FillPolygonShadow(_graphics, New PointF(L, t), New PointF(L, b1), _
                                                                  New PointF(w, b1), New PointF(w, t), Storage.StoragePaintComponents.KitFront)
                                        End If
                                End Select
                                ' M always gets the centre line, whichever slot layout is chosen.
                                _graphics.DrawLine(Pens.Black, w, t, w, t + b2)

                            Case DRATAREN.cStorage.StanchionKits.N
                                ' The open area is drawn before the kit parts so they paint over
                                ' it. The grey divider comes last so it stays visible.
                                Call FillPolygonShadow(_graphics, New PointF(w + 1 - CaseLeg, 0), _
                                                                  New PointF(w - Me.ControlBoard, 0), _
                                                                  New PointF(w - Me.ControlBoard, BW + 1), _
                                                                  New PointF(w + 1 - CaseLeg, BW - 20 + 1), _
                                                                  Storage.StoragePaintComponents.Open)
                                Select Case AccessoryFunctionality
                                    ' N draws A, D and R alike, and B, E and L alike. The B-side
                                    ' back part stops at w + 1 - CaseLeg, the left edge of the
                                    ' open area.
                                    Case AccessorySlotFunctionality.A, AccessorySlotFunctionality.D, AccessorySlotFunctionality.R
                                        If Me.FacingFront Then
                                            Call FillPolygonShadow(_graphics, New PointF(w, b2 + t), New PointF(w, t), _
                                                                 New PointF(r, t), New PointF(r, b2 + t), Storage.StoragePaintComponents.KitBack)
                                        Else
                                            Call FillPolygonShadow(_graphics, New PointF(L, b1), New PointF(L, t), _
                                                                  New PointF(w, t), New PointF(w, b1), Storage.StoragePaintComponents.KitFront)
                                        End If

                                    Case AccessorySlotFunctionality.B, AccessorySlotFunctionality.E, AccessorySlotFunctionality.L
                                        If Me.FacingFront Then
                                            Call FillPolygonShadow(_graphics, New PointF(L, t), New PointF(L, b2 + t), _
                                                                 New PointF(w + 1 - CaseLeg, b2 + t), New PointF(w + 1 - CaseLeg, t), Storage.StoragePaintComponents.KitBack)
                                        Else
                                            Call FillPolygonShadow(_graphics, New PointF(w, b1), New PointF(w, t), _
                                                               New PointF(Row, t), New PointF(Row, b1), Storage.StoragePaintComponents.KitFront)
                                        End If
                                End Select
                                ' Slot lines come in a second pass, after every part has been
                                ' drawn, so they sit on top of the parts. L and R have no case
                                ' here.
                                Select Case AccessoryFunctionality
                                    Case AccessorySlotFunctionality.A
                                        If Me.FacingFront Then
                                            ' N's olive A lines run all the way to r, not to rm.
                                            Call DrawSlots(_graphics, Lm, t + 2, r, t + 2, b2 - 2, pnSlot)
                                        End If
                                    Case AccessorySlotFunctionality.D
                                        If Me.FacingFront Then
                                            Call DrawSlots(_graphics, Lm, t + 2, rm, t + 2, b2 - 2, pn_White)
                                        Else
                                            ' Facing away, D's white lines fall on the left-half
                                            ' front part, from ly to Lm.
                                            Call DrawSlots(_graphics, ly, t + 2, Lm, t + 2, b1 - 4, pn_White)
                                        End If
                                    Case AccessorySlotFunctionality.B
                                        If Me.FacingFront Then
                                            Call DrawSlots(_graphics, ly, t + 2, w - CaseLeg - 3, t + 2, b2 - 2, pnSlot)
                                        End If
                                    Case AccessorySlotFunctionality.E
                                        If Me.FacingFront Then
                                            Call DrawSlots(_graphics, ly, t + 2, w - CaseLeg - 3, t + 2, b2 - 2, pn_White)
                                        Else
                                            ' E facing away uses b1 - 2, two pixels longer than
                                            ' the b1 - 4 that M uses for the same case.
                                            Call DrawSlots(_graphics, Lm, t + 2, ControlBoardLeft, t + 2, b1 - 2, pn_White)
                                        End If
                                End Select
                                Call FillPolygonShadow(_graphics, New PointF(w - 1, 0), New PointF(w - 1, BW + 1), _
                                                       New PointF(w + 1, BW + 1), New PointF(w + 1, 0), Storage.StoragePaintComponents.Gray)

                            Case DRATAREN.cStorage.StanchionKits.P
                                ' dk widens each half 10 pixels past the centre, so the front and
                                ' back parts of the dual layouts overlap across 20 pixels.
                                Dim dk As Integer = 10
                                Select Case Me.Orientation
                                    Case DRATAREN.StanchionKit.FunctionOption.InLine
                                        ' InLine P draws one part across both halves: a back part
                                        ' from L to r facing front, or a front part from L to Row
                                        ' facing away. Either way a 2-pixel black line is drawn at
                                        ' the centre.
                                        If Me.FacingFront Then
                                            Call FillPolygonShadow(_graphics, New PointF(L, t), New PointF(L, b2 + t), _
                                                                 New PointF(r, b2 + t), New PointF(r, t), Storage.StoragePaintComponents.KitBack)
                                            _graphics.DrawLine(pn, w, t, w, b2)
                                        Else
                                            Call FillPolygonShadow(_graphics, New PointF(L, t), New PointF(L, b1), _
                                                                  New PointF(Row, b1), New PointF(Row, t), Storage.StoragePaintComponents.KitFront)
                                            _graphics.DrawLine(pn, w, t, w, b1)
                                        End If

                                        ' InLine P accepts all six slot layouts. C and F draw the
                                        ' slots of both halves in one case.
                                        Select Case AccessoryFunctionality
                                            Case AccessorySlotFunctionality.A
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, Lm, t + 2, rm, t + 2, b2 - 2, pnSlot)
                                                End If
                                            Case AccessorySlotFunctionality.D
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, Lm, t + 2, rm, t + 2, b2 - 2, pn_White)
                                                Else
                                                    Call DrawSlots(_graphics, Lm, t + 2, ControlBoardLeft, t + 2, b1 - 2, pn_White)
                                                End If
                                            Case AccessorySlotFunctionality.B
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, ly, t + 2, ry, t + 2, b2 - 2, pnSlot)
                                                End If
                                            Case AccessorySlotFunctionality.E
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, ly, t + 2, ry, t + 2, b2 - 2, pn_White)
                                                Else
                                                    Call DrawSlots(_graphics, ly, t + 2, ry, t + 2, b1 - 2, pn_White)
                                                End If
                                            Case AccessorySlotFunctionality.C
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, ly, t + 2, ry, t + 2, b2 - 2, pnSlot)
                                                    Call DrawSlots(_graphics, Lm, t + 2, rm, t + 2, b2 - 2, pnSlot)
                                                End If
                                            Case AccessorySlotFunctionality.F
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, ly, t + 2, ry, t + 2, b2 - 2, pn_White)
                                                    Call DrawSlots(_graphics, Lm, t + 2, rm, t + 2, b2 - 2, pn_White)
                                                Else
                                                    Call DrawSlots(_graphics, ly, t + 2, ry, t + 2, b1 - 2, pn_White)
                                                    Call DrawSlots(_graphics, Lm, t + 2, ControlBoardLeft, t + 2, b1 - 2, pn_White)
                                                End If
                                        End Select
                                    ' Facing front, the back part covers w - dk to r and the front
                                    ' part L to w + dk, starting 2 pixels lower. Because the front
                                    ' is drawn second, it covers the 20-pixel overlap. Facing away
                                    ' mirrors both parts.
                                    Case DRATAREN.StanchionKit.FunctionOption.DualRight
                                        If Me.FacingFront Then
                                            Call FillPolygonShadow(_graphics, New PointF(w - dk, t), New PointF(w - dk, b2 + t), _
                                                                  New PointF(r, b2 + t), New PointF(r, t), Storage.StoragePaintComponents.KitBack)
                                            Call FillPolygonShadow(_graphics, New PointF(L, t + 2), New PointF(L, b1), _
                                                                 New PointF(w + dk, b1), New PointF(w + dk, t + 2), Storage.StoragePaintComponents.KitFront)
                                        Else
                                            Call FillPolygonShadow(_graphics, New PointF(L, b2 + t), New PointF(L, t), _
                                                                  New PointF(w + dk, t), New PointF(w + dk, b2 + t), Storage.StoragePaintComponents.KitBack)
                                            Call FillPolygonShadow(_graphics, New PointF(Row, t + 2), New PointF(Row, b1), _
                                                                 New PointF(w - dk, b1), New PointF(w - dk, t + 2), Storage.StoragePaintComponents.KitFront)
                                        End If

                                        ' Slot runs on the dual P start from the overlap edges.
                                        ' For example, with w = 60 and dk = 10, D facing away
                                        ' begins at x 53 and A facing front at x 70.
                                        Select Case AccessoryFunctionality
                                            Case AccessorySlotFunctionality.A
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, w + dk, t + 2, rm, t + 2, b2 - 2, pnSlot)
                                                End If
                                            Case AccessorySlotFunctionality.D
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, w + dk + 1, t + 2, rm, t + 2, b2 - 2, pn_White)
                                                Else
                                                    Call DrawSlots(_graphics, w - dk + 3, t + 2, ControlBoardLeft, t + 2, b1 - 4, pn_White)
                                                End If
                                            Case AccessorySlotFunctionality.B
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, ly, t + 2, w + dk - 3, t + 2, b1 - 4, pnSlot)
                                                End If
                                            Case AccessorySlotFunctionality.E
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, ly, t + 2, w + dk - 3, t + 2, b1 - 4, pn_White)
                                                Else
                                                    Call DrawSlots(_graphics, ly, t + 2, w - dk - 1, t + 2, b2 - 2, pn_White)
                                                End If
                                            Case AccessorySlotFunctionality.C
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, w + dk + 1, t + 2, rm, t + 2, b2 - 2, pnSlot)
                                                    Call DrawSlots(_graphics, ly, t + 2, w + dk - 3, t + 2, b1 - 4, pnSlot)
                                                End If
                                            Case AccessorySlotFunctionality.F
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, w + dk + 1, t + 2, rm, t + 2, b2 - 2, pn_White)
                                                    Call DrawSlots(_graphics, ly, t + 2, w + dk - 3, t + 2, b1 - 4, pn_White)
                                                Else
                                                    Call DrawSlots(_graphics, w - dk + 3, t + 2, ControlBoardLeft, t + 2, b1 - 4, pn_White)
                                                    Call DrawSlots(_graphics, ly, t + 2, w - dk - 1, t + 2, b2 - 2, pn_White)
                                                End If
                                        End Select
                                    ' DualLeft uses the facing-front parts of DualRight when
                                    ' facing away, and the reverse. The front part is again drawn
                                    ' second so it covers the overlap.
                                    Case DRATAREN.StanchionKit.FunctionOption.DualLeft
                                        If Me.FacingFront Then
                                            Call FillPolygonShadow(_graphics, New PointF(L, b2 + t), New PointF(L, t), _
                                                                   New PointF(w + dk, t), New PointF(w + dk, b2 + t), Storage.StoragePaintComponents.KitBack)
                                            Call FillPolygonShadow(_graphics, New PointF(Row, t + 2), New PointF(Row, b1), _
                                                                 New PointF(w - dk, b1), New PointF(w - dk, t + 2), Storage.StoragePaintComponents.KitFront)
                                        Else
                                            Call FillPolygonShadow(_graphics, New PointF(w - dk, t), New PointF(w - dk, b2 + t), _
                                                                  New PointF(r, b2 + t), New PointF(r, t), Storage.StoragePaintComponents.KitBack)
                                            Call FillPolygonShadow(_graphics, New PointF(L, t + 2), New PointF(L, b1), _
                                                                  New PointF(w + dk, b1), New PointF(w + dk, t + 2), Storage.StoragePaintComponents.KitFront)
                                        End If

                                        ' A and C run their slots on the front part as far as
                                        ' ControlBoardLeft, using the taller b1 - 4 run.
                                        Select Case AccessoryFunctionality
                                            Case AccessorySlotFunctionality.A
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, w - dk + 3, t + 2, ControlBoardLeft, t + 2, b1 - 4, pnSlot)
                                                End If
                                            Case AccessorySlotFunctionality.B
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, ly, t + 2, w - dk - 1, t + 2, b2 - 2, pnSlot)
                                                End If
                                            Case AccessorySlotFunctionality.C
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, w - dk + 3, t + 2, ControlBoardLeft, t + 2, b1 - 4, pnSlot)
                                                    Call DrawSlots(_graphics, ly, t + 2, w - dk - 1, t + 2, b2 - 2, pnSlot)
                                                End If
                                            Case AccessorySlotFunctionality.D
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, w - dk + 3, t + 2, ControlBoardLeft, t + 2, b1 - 4, pn_White)
                                                Else
                                                    Call DrawSlots(_graphics, w + dk + 1, t + 2, rm, t + 2, b1 - 4, pn_White)
                                                End If
                                            Case AccessorySlotFunctionality.E
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, ly, t + 2, w - dk - 1, t + 2, b2 - 2, pn_White)
                                                Else
                                                    Call DrawSlots(_graphics, ly, t + 2, w + dk - 3, t + 2, b1 - 4, pn_White)
                                                End If
                                            Case AccessorySlotFunctionality.F
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, w - dk + 3, t + 2, ControlBoardLeft, t + 2, b1 - 4, pn_White)
                                                    Call DrawSlots(_graphics, ly, t + 2, w - dk - 1, t + 2, b2 - 2, pn_White)
                                                Else
                                                    Call DrawSlots(_graphics, w + dk + 1, t + 2, rm, t + 2, b2 - 2, pn_White)
                                                    Call DrawSlots(_graphics, ly, t + 2, w + dk - 3, t + 2, b1 - 4, pn_White)
                                                End If
                                        End Select
                                End Select
                            Case DRATAREN.cStorage.StanchionKits.Q
                                Select Case Me.Orientation
                                    Case DRATAREN.StanchionKit.FunctionOption.InLine
                                        ' Facing front, the open area is painted after the
                                        ' full-width back part, so it cuts into it just left of
                                        ' the centre. Facing away, a single KitBack part spans L
                                        ' to Row with no open area.
                                        If Me.FacingFront Then
                                            Call FillPolygonShadow(_graphics, New PointF(L, t), New PointF(L, b2 + t), _
                                                                  New PointF(r, b2 + t), New PointF(r, t), Storage.StoragePaintComponents.KitBack)
                                            Call FillPolygonShadow(_graphics, New PointF(w + 1 - CaseLeg, 0), _
                                                                          New PointF(w - Me.ControlBoard, 0), _
                                                                          New PointF(w - Me.ControlBoard, BW + 1), _
                                                                          New PointF(w + 1 - CaseLeg, BW - 20 + 1), _
                                                                          Storage.StoragePaintComponents.Open)
                                        Else
                                            Call FillPolygonShadow(_graphics, New PointF(L, t), New PointF(L, b1), _
                                                                          New PointF(Row, b1), New PointF(Row, t), Storage.StoragePaintComponents.KitBack)
                                        End If
                                        ' R and L have no case in any Q orientation, so they draw
                                        ' parts with no slot lines.
                                        Select Case AccessoryFunctionality
                                            Case AccessorySlotFunctionality.A
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, Lm, t + 2, rm, t + 2, b2 - 2, pnSlot)
                                                End If
                                            Case AccessorySlotFunctionality.D
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, Lm, t + 2, rm, t + 2, b2 - 2, pn_White)
                                                Else
                                                    Call DrawSlots(_graphics, ly, t + 2, ry, t + 2, b1 - 4, pn_White)
                                                End If
                                            Case AccessorySlotFunctionality.B
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, ly, t + 2, w - CaseLeg - 3, t + 2, b2 - 2, pnSlot)
                                                End If
                                            Case AccessorySlotFunctionality.E
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, ly, t + 2, w - CaseLeg - 3, t + 2, b2 - 2, pn_White)
                                                Else
                                                    Call DrawSlots(_graphics, Lm, t + 2, ControlBoardLeft, t + 2, b1 - 4, pn_White)
                                                End If
                                            Case AccessorySlotFunctionality.C
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, ly, t + 2, w - CaseLeg - 3, t + 2, b2 - 2, pnSlot)
                                                    Call DrawSlots(_graphics, Lm, t + 2, rm, t + 2, b2 - 2, pnSlot)
                                                End If
                                            Case AccessorySlotFunctionality.F
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, ly, t + 2, w - CaseLeg - 3, t + 2, b2 - 2, pn_White)
                                                    Call DrawSlots(_graphics, Lm, t + 2, rm, t + 2, b2 - 2, pn_White)
                                                Else
                                                    Call DrawSlots(_graphics, ly, t + 2, ry, t + 2, b1 - 4, pn_White)
                                                    Call DrawSlots(_graphics, Lm, t + 2, ControlBoardLeft, t + 2, b1 - 4, pn_White)
                                                End If
                                        End Select
                                    Case DRATAREN.StanchionKit.FunctionOption.DualRight
                                        ' Facing front, the open area goes first. The front part
                                        ' then covers L to w and the back part w to r, meeting at
                                        ' the centre with no overlap. Facing away, the open area
                                        ' is painted last, over the parts.
                                        If Me.FacingFront Then
                                            Call FillPolygonShadow(_graphics, New PointF(w + 1 - CaseLeg, 0), _
                                                                              New PointF(w - Me.ControlBoard, 0), _
                                                                              New PointF(w - Me.ControlBoard, BW + 1), _
                                                                              New PointF(w + 1 - CaseLeg, BW - 20 + 1), _
                                                                              Storage.StoragePaintComponents.Open)
                                            Call FillPolygonShadow(_graphics, New PointF(L, t + 2), New PointF(L, b1), _
                                                                  New PointF(w, b1), New PointF(w, t + 2), Storage.StoragePaintComponents.KitFront)
                                            Call FillPolygonShadow(_graphics, New PointF(w, t), New PointF(w, b2 + t), _
                                                                  New PointF(r, b2 + t), New PointF(r, t), Storage.StoragePaintComponents.KitBack)
                                        Else
                                            Call FillPolygonShadow(_graphics, New PointF(L, b2 + t), New PointF(L, t), _
                                                                 New PointF(w, t), New PointF(w, b2 + t), Storage.StoragePaintComponents.KitBack)
                                            Call FillPolygonShadow(_graphics, New PointF(w, t + 2), New PointF(w, b1), _
                                                                 New PointF(Row, b1), New PointF(Row, t + 2), Storage.StoragePaintComponents.KitFront)
                                            Call FillPolygonShadow(_graphics, New PointF(w + 1 - CaseLeg, 0), _
                                                                             New PointF(w - Me.ControlBoard, 0), _
                                                                             New PointF(w - Me.ControlBoard, BW + 1), _
                                                                             New PointF(w + 1 - CaseLeg, BW - 20 + 1), _
                                                                             Storage.StoragePaintComponents.Open)
                                        End If
                                        Select Case AccessoryFunctionality
                                            Case AccessorySlotFunctionality.A
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, Lm, t + 2, rm, t + 2, b2 - 2, pnSlot)
                                                End If
                                            Case AccessorySlotFunctionality.D
                                                If Me.FacingFront Then
                                                    ' D facing front uses the taller b1 - 4 run on the
                                                    ' back part, unlike InLine Q, which uses b2 - 2.
                                                    Call DrawSlots(_graphics, Lm, t + 2, rm, t + 2, b1 - 4, pn_White)
                                                Else
                                                    Call DrawSlots(_graphics, ly, t + 2, w - CaseLeg, t + 2, b1 - 4, pn_White)
                                                End If
                                            Case AccessorySlotFunctionality.B
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, ly, t + 2, ry, t + 2, b1 - 4, pnSlot)
                                                End If
                                            Case AccessorySlotFunctionality.E
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, ly, t + 2, ry, t + 2, b1 - 4, pn_White)
                                                Else
                                                    Call DrawSlots(_graphics, Lm, t + 2, ControlBoardLeft, t + 2, b1 - 4, pn_White)
                                                End If
                                            Case AccessorySlotFunctionality.C
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, Lm, t + 2, rm, t + 2, b2 - 2, pnSlot)
                                                End If
                                                If Me.FacingFront Then DrawSlots(_graphics, ly, t + 2, ry, t + 2, b1 - 4, pnSlot)
                                            Case AccessorySlotFunctionality.F
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, Lm, t + 2, rm, t + 2, b2 - 2, pn_White)
                                                    Call DrawSlots(_graphics, ly, t + 2, ry, t + 2, b1 - 4, pn_White)
                                                Else
                                                    Call DrawSlots(_graphics, Lm, t + 2, ControlBoardLeft, t + 2, b1 - 4, pn_White)
                                                    Call DrawSlots(_graphics, ly, t + 2, w - CaseLeg, t + 2, b2 - 2, pn_White)
                                                End If
                                        End Select
                                    Case DRATAREN.StanchionKit.FunctionOption.DualLeft
                                        ' Facing front, the open area is painted last, over both
                                        ' parts. Facing away it comes first, so the front and back
                                        ' parts cover it.
                                        If Me.FacingFront Then
                                            Call FillPolygonShadow(_graphics, New PointF(L, b2 + t), New PointF(L, t), _
                                                                          New PointF(w, t), New PointF(w, b2 + t), Storage.StoragePaintComponents.KitBack)
                                            Call FillPolygonShadow(_graphics, New PointF(w, t + 2), New PointF(w, b1), _
                                                             New PointF(Row, b1), New PointF(Row, t + 2), Storage.StoragePaintComponents.KitFront)
                                            Call FillPolygonShadow(_graphics, New PointF(w + 1 - CaseLeg, 0), _
                                                                          New PointF(w - Me.ControlBoard, 0), _
                                                                          New PointF(w - Me.ControlBoard, BW + 1), _
                                                                          New PointF(w + 1 - CaseLeg, BW - 20 + 1), _
                                                                          Storage.StoragePaintComponents.Open)
                                        Else
                                            Call FillPolygonShadow(_graphics, New PointF(w + 1 - CaseLeg, 0), _
                                                                              New PointF(w - Me.ControlBoard, 0), _
                                                                              New PointF(w - Me.ControlBoard, BW + 1), _
                                                                              New PointF(w + 1 - CaseLeg, BW - 20 + 1), _
                                                                              Storage.StoragePaintComponents.Open)
                                            Call FillPolygonShadow(_graphics, New PointF(L, t + 2), New PointF(L, b1), _
                                                                 New PointF(w, b1), New PointF(w, t + 2), Storage.StoragePaintComponents.KitFront)
                                            Call FillPolygonShadow(_graphics, New PointF(w, t), New PointF(w, b2 + t), _
                                                                 New PointF(r, b2 + t), New PointF(r, t), Storage.StoragePaintComponents.KitBack)
                                        End If

                                        Select Case AccessoryFunctionality
                                            Case AccessorySlotFunctionality.B
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, ly, t + 2, w - CaseLeg, t + 2, b2 - 2, pnSlot)
                                                End If
                                            Case AccessorySlotFunctionality.E
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, ly, t + 2, w - CaseLeg, t + 2, b2 - 2, pn_White)
                                                Else
                                                    Call DrawSlots(_graphics, Lm, t + 2, rm, t + 2, b2 - 2, pn_White)
                                                End If
                                            Case AccessorySlotFunctionality.A
                                                If Me.FacingFront Then
                                                    ' A and D facing front run their slots on the
                                                    ' right-hand front part, from Lm to one pixel short
                                                    ' of Row.
                                                    Call DrawSlots(_graphics, Lm, t + 2, Row - 1, t + 2, b1 - 4, pnSlot)
                                                End If
                                            Case AccessorySlotFunctionality.D
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, Lm, t + 2, Row - 1, t + 2, b1 - 4, pn_White)
                                                Else
                                                    Call DrawSlots(_graphics, ly, t + 2, ry, t + 2, b1 - 4, pn_White)
                                                End If
                                            Case AccessorySlotFunctionality.C
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, ly, t + 2, w - CaseLeg, t + 2, b2 - 2, pnSlot)
                                                    Call DrawSlots(_graphics, Lm, t + 2, Row - 1, t + 2, b1 - 4, pnSlot)
                                                End If

                                            Case AccessorySlotFunctionality.F
                                                If Me.FacingFront Then
                                                    Call DrawSlots(_graphics, ly, t + 2, w - CaseLeg, t + 2, b2 - 2, pn_White)
                                                    Call DrawSlots(_graphics, Lm, t + 2, Row - 1, t + 2, b1 - 4, pn_White)
                                                Else
                                                    Call DrawSlots(_graphics, ly, t + 2, ry, t + 2, b1 - 4, pn_White)
                                                    Call DrawSlots(_graphics, Lm, t + 2, rm, t + 2, b2 - 2, pn_White)
                                                End If
                                        End Select
                                End Select
                                ' Q ends with the same centre divider as N.
                                Call FillPolygonShadow(_graphics, New PointF(w - 1, 0), New PointF(w - 1, BW + 1), _
                                                New PointF(w + 1, BW + 1), New PointF(w + 1, 0), _
                                                Storage.StoragePaintComponents.Gray)
                        End Select
                        ' Placed kits show height, kit name, slot layout and orientation in black.
                        Dim cptn As String = ConvertStanchionHeight_SH_str(Me.KitHeight) & "'' H, " & Me.Kit
                        ' The caption has two lines: height and kit, then slot layout and
                        ' orientation. The text wraps inside rc_left.
                        _graphics.DrawString(cptn & vbNewLine & ConvertFAccessoryFunction_Str(Me.AccessoryFunctionality) & _
                                             ",  " & ConvertFunctionOption_FO_Str(Me.Orientation), _
                                             Me.Font, Brushes.Black, rc_left)
                        ' In side view, selection and hover marks are drawn only for placed kits
                        ' that are not set at back.
                        If Me.SelectCase Then Me.OnSelected(_graphics)
                        If Me.MouseOnCase Then Me.OnCase(_graphics)
                        ' pn is disposed only in this branch, the one where it was created.
                        pn.Dispose()
                    End If
                    ' Both the set-at-back and the normal paths use pn_dash, so it is released
                    ' after either one.
                    pn_dash.Dispose()
                Else
                    ' Unplaced kits show the width as Width / 5. A width that is not a multiple of
                    ' five prints with decimals, so 122 gives 24.4.
                    Dim captionText As String = ConvertStanchion_Kit_Str(Me.Configuration) & "," & _
                                            ConvertStanchionHeight_SH_str(Me.KitHeight) & "'' h x " & _
                                            CStr(Me.Width / 5) & "'' w"
                    ' Unplaced captions are gold and use the same two-line layout as placed ones,
                    ' but no selection or hover marks are drawn for them.
                    _graphics.DrawString(captionText & vbNewLine & ConvertFAccessoryFunction_Str(Me.AccessoryFunctionality) & _
                                         ",  " & ConvertFunctionOption_FO_Str(Me.Orientation), _
                                         Me.Font, Brushes.Gold, rc_left)
                End If

            End If
        End With

    End Sub
End Class
