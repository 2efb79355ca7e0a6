''' <summary>
''' Draws one shelf unit as a custom-painted Windows Forms control, with its size and colours set by
''' its shelf type, height, width, surface, backer and door settings. Each property setter stores
''' its value, rebuilds any brush or pen tied to it and usually calls Invalidate, so OnPaint redraws
''' from the stored fields. DoorLock, Side, Placed, BaseCaseIndex and the public CredenzaGrommet
''' field change without a repaint. OnPaint picks a branch from the door option, the placement
''' state, the shared PatternSide and NewDepth values and this control's Side, then hands the shapes
''' to the Draw helpers. ShelfWidth sets the pixel width and the column count used for dividers and
''' door panels. ShelfHeight sets the pixel height, adding a 19 px top band for floor-supported and
''' credenza-top shelves, so ShelfType has to be set before ShelfHeight.
''' </summary>
Public Class ctlShelves
    ''' <summary>
    ''' Public field, not a property, so setting it does not repaint and the caller must invalidate.
    ''' It only has an effect when ShelfType is Credenza_Top, where DrawFloorSuportedShelves
    ''' outlines two small rectangles in the top band.
    ''' </summary>
    Public CredenzaGrommet As Boolean = False

    ''' <summary>
    ''' Holds the enum's pixel value (SH_16 is 32). This initializer does not resize the control;
    ''' only the ShelfHeight setter does.
    ''' </summary>
    Dim _height As ShelfHeights = ShelfHeights.SH_16
    ''' <summary>
    ''' Like _height, this default does not size the control until ShelfWidth is assigned.
    ''' </summary>
    Dim _width As clsPatterns.CaseWidths = clsPatterns.CaseWidths.CW_72
    ''' <summary>
    ''' Placement feedback state, read by OnPaint only while _placed is False and no door is set.
    ''' </summary>
    Dim _placeable As clsPatterns.PlaceMent = clsPatterns.PlaceMent.Default_Place
    Dim _placed As Boolean
    ''' <summary>
    ''' -1 means no base case. Any value of 0 or more is used as an index into _FileCase by
    ''' wallBacker and OnPaint, so it must be a valid index there.
    ''' </summary>
    Dim _baseCaseIndex As Integer = -1
    ''' <summary>
    ''' Column count used for divider lines and door panel positions. The default 3 matches what
    ''' ShelfWidth assigns for the default CW_72.
    ''' </summary>
    Dim _col As Integer = 3
    Dim _type As ShelfTypes = ShelfTypes.None
    ''' <summary>
    ''' Starts at 0, which is no named ShelfSurfaceOptions member, until Load or the ShelfOption
    ''' setter assigns it.
    ''' </summary>
    Dim _option As ShelfSurfaceOptions
    Dim _partnumber As String
    Dim _shelfBacker As ShelfBackers = ShelfBackers.None
    ''' <summary>
    ''' Starts as the shared veneer brush, while _shelfPen stays Nothing until the ShelfOption
    ''' setter runs. The Draw helpers use both.
    ''' </summary>
    Dim _shelfBrush As SolidBrush = brush_Veneer_SaddleBrown
    Dim _shelfPen As Pen
    ''' <summary>
    ''' Set only by the ShelfBacker setter. OnPaint fills with it only on paths where ShelfBacker is
    ''' not None, which can only be true after that setter has run.
    ''' </summary>
    Dim _backerBrush As SolidBrush
    ''' <summary>
    ''' Rebuilt on every read of wallBacker. OnPaint reads that property before it fills with this
    ''' brush.
    ''' </summary>
    Dim _wallBackerBrush As SolidBrush
    ''' <summary>
    ''' Nothing when ShelfDoor is None. Only the door branches of OnPaint fill with it, and they run
    ''' only when _door is not None.
    ''' </summary>
    Dim _doorBrush As SolidBrush
    Dim _door As ShelfDoorOptions = ShelfDoorOptions.None
    Dim _doorSets As ShelfDoorSets = ShelfDoorSets.None
    Dim _doorlock As Boolean
    Dim _level As Integer
    Dim _WorkSurfaceHeight As Double
    Dim _wallBacker As clsWorkwall.WorkwallBackers = clsWorkwall.WorkwallBackers.None
    Dim _topLocation As Integer
    ''' <summary>
    ''' Compared with the shared PatternSide in OnPaint and DrawSuspendedShelves to choose between
    ''' the same-side and opposite-side drawings.
    ''' </summary>
    Dim _side As Short = 1
    Dim _flip As Boolean
    ''' <summary>
    ''' Stored only; setting it through OppositeIndex triggers a repaint.
    ''' </summary>
    Dim _oppositeIndex As Integer = -1
    ''' <summary>
    ''' Assigned at the start of each OnPaint from PatternMaterial. DrawSuspendedShelves and the
    ''' opposite-side backer branch draw with it, so they rely on OnPaint having set it first.
    ''' </summary>
    Dim surfacePen As Pen
    ''' <summary>
    ''' One 2 px black pen shared by every instance for the thick divider, handle and bottom lines,
    ''' so painting creates no pen for them.
    ''' </summary>
    Private Shared ReadOnly BlackPen2 As New Pen(Color.Black, 2)

    ''' <summary>
    ''' Browsable(False) hides the property from the designer's property grid. This setter does not
    ''' invalidate, so a change shows only at the next repaint.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
    Public Property DoorLock As Boolean
        Get
            Return _doorlock
        End Get
        Set(value As Boolean)
            _doorlock = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> _
    Public Property OppositeIndex As Integer
        Get
            Return _oppositeIndex
        End Get
        Set(value As Integer)
            _oppositeIndex = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Only suspended shelves are resized here; for other types the flag is just stored. The setter
    ''' reads NewDepth and ShelfHeight, so it belongs after ShelfType and ShelfHeight are set.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
    Public Property Fliped As Boolean
        Get
            Return _flip
        End Get
        Set(value As Boolean)
            _flip = value
            If ShelfType = ShelfTypes.suspended_shelf Then
                If _flip Then
                    ' With DP_42 the height is half of ShelfHeight, rounded by CInt to the nearest
                    ' even number, so 32 becomes 16. Otherwise the height goes
                    ' back to the ShelfHeight value without the 19 px band.
                    If NewDepth = clsPatterns.Depth.DP_42 Then
                        Me.Height = CInt(ShelfHeight / 2)
                    Else
                        Me.Height = ShelfHeight
                    End If
                Else
                    ' Unflipping always restores the full ShelfHeight, whatever the depth.
                    Me.Height = ShelfHeight
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' No Invalidate here, so a new Side shows only after something else triggers a repaint.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
    Public Property Side As Short
        Get
            Return _side
        End Get
        Set(value As Short)
            _side = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> _
    Public Property TopLocation As Integer
        Get
            Return _topLocation
        End Get
        Set(value As Integer)
            _topLocation = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> _
    Public Property WorkSurfaceHeight As Double
        Get
            Return _WorkSurfaceHeight
        End Get
        Set(value As Double)
            _WorkSurfaceHeight = value
        End Set
    End Property

    ''' <summary>
    ''' Sets_24_widths splits the door into one panel per column; Sets_half_widths splits it once at
    ''' the centre.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
    Public Property DoorSets As ShelfDoorSets
        Get
            Return _doorSets
        End Get
        Set(value As ShelfDoorSets)
            _doorSets = value
            Invalidate()
        End Set
    End Property

    <ComponentModel.Browsable(False)> _
    Public Property Level As Integer
        Get
            Return _level
        End Get
        Set(value As Integer)
            _level = value
        End Set
    End Property

    ''' <summary>
    ''' Any value other than None sends OnPaint into its door drawing. Glass maps to azure, Laminate
    ''' to silver and Veneer to saddle brown, and the setter makes a new brush on each assignment.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
    Public Property ShelfDoor As ShelfDoorOptions
        Get
            Return _door
        End Get
        Set(value As ShelfDoorOptions)
            _door = value
            If _door = ShelfDoorOptions.Glass Then
                _doorBrush = New SolidBrush(Color.Azure)
            ElseIf _door = ShelfDoorOptions.Laminate Then
                _doorBrush = New SolidBrush(Color.Silver)
            ElseIf _door = ShelfDoorOptions.Veneer Then
                _doorBrush = New SolidBrush(Color.SaddleBrown)
            Else
                _doorBrush = Nothing
            End If
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' The getter has side effects: it re-reads WWBacker from the base case in _FileCase, or uses
    ''' None when there is no base case, and rebuilds _wallBackerBrush. OnPaint evaluates this
    ''' property in its backer check before filling with that brush, and that order is what keeps
    ''' the brush current.
    ''' </summary>
    ReadOnly Property wallBacker As clsWorkwall.WorkwallBackers
        Get
            If _baseCaseIndex >= 0 Then
                _wallBacker = _FileCase(_baseCaseIndex).WWBacker
            Else
                _wallBacker = clsWorkwall.WorkwallBackers.None
            End If

            ' The previous brush is disposed before being replaced, so repeated reads leave only
            ' one wall backer brush alive.
            If _wallBackerBrush IsNot Nothing Then _wallBackerBrush.Dispose()
            If _wallBacker = clsWorkwall.WorkwallBackers.Glass Then
                _wallBackerBrush = New SolidBrush(Color.Azure)
            ElseIf _wallBacker = clsWorkwall.WorkwallBackers.Laminate Then
                _wallBackerBrush = New SolidBrush(Color.Silver)
            ElseIf _wallBacker = clsWorkwall.WorkwallBackers.Veneer Then
                _wallBackerBrush = New SolidBrush(Color.SaddleBrown)
            Else
                ' None maps to white, but OnPaint fills with this brush only when the wall backer
                ' is not None.
                _wallBackerBrush = New SolidBrush(Color.White)
            End If
            Return _wallBacker
        End Get
    End Property

    ''' <summary>
    ''' A shelf backer other than None overrides the wall backer in the no-door fill and also
    ''' changes several opposite-side drawing paths in OnPaint. None maps to a white brush.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
    Public Property ShelfBacker As ShelfBackers
        Get
            Return _shelfBacker
        End Get
        Set(value As ShelfBackers)
            _shelfBacker = value
            If _shelfBacker = ShelfBackers.Laminate Then
                _backerBrush = New SolidBrush(Color.Silver)
            ElseIf _shelfBacker = ShelfBackers.Veneer Then
                _backerBrush = New SolidBrush(Color.SaddleBrown)
            ElseIf _shelfBacker = ShelfBackers.glass Then
                _backerBrush = New SolidBrush(Color.Azure)
            Else
                _backerBrush = New SolidBrush(Color.White)
            End If
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Sets both the fill brush for shelf surfaces and the pen for their edges. Veneer is the
    ''' fallback for any value other than Glass or Laminate, including the field's starting 0.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
    Public Property ShelfOption As ShelfSurfaceOptions
        Get
            Return _option
        End Get
        Set(value As ShelfSurfaceOptions)
            _option = value
            If _option = ShelfSurfaceOptions.Glass Then
                _shelfBrush = brush_Glass_Azure
                _shelfPen = New Pen(Color.LightGray)
            ElseIf _option = ShelfSurfaceOptions.Laminate Then
                _shelfBrush = brush_Laminate_Silver
                _shelfPen = New Pen(Color.DarkGray)
            Else
                _shelfBrush = brush_Veneer_SaddleBrown
                _shelfPen = New Pen(Color.FromArgb(113, 56, 0))
            End If
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' The ShelfHeight setter reads _type, so changing the type later does not add or remove the 19
    ''' px band until ShelfHeight is assigned again.
    ''' </summary>
    Property ShelfType As ShelfTypes
        Get
            Return _type
        End Get
        Set(value As ShelfTypes)
            _type = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Example: SH_16 (32) on a Floor_Supported shelf gives Height 51. The top 19 px are the band
    ''' DrawFloorSuportedShelves fills, and OnPaint's door rectangle starts below that band. A
    ''' suspended shelf with the same value is 32 high.
    ''' </summary>
    Property ShelfHeight As ShelfHeights
        Get
            Return _height
        End Get
        Set(value As ShelfHeights)
            _height = value

            If _type = ShelfTypes.Credenza_Top Then
                Me.Height = value + 19
            ElseIf _type = ShelfTypes.Floor_Supported Then
                Me.Height = value + 19
            Else
                Me.Height = value
            End If

            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' The enum's value minus one becomes the pixel width. There is no Case Else, so any other
    ''' width leaves _col at its previous count.
    ''' </summary>
    Property ShelfWidth As clsPatterns.CaseWidths
        Get
            Return _width
        End Get
        Set(value As clsPatterns.CaseWidths)
            _width = value
            Select Case _width
                Case clsPatterns.CaseWidths.CW_72
                    _col = 3
                Case clsPatterns.CaseWidths.CW_96
                    _col = 4
                Case clsPatterns.CaseWidths.CW_120
                    _col = 5
            End Select

            Me.Width = value - 1
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Only matters while Placed is False and there is no door. OnPaint then overlays light green
    ''' for Ok_Place, crimson for NotOk_Place and nothing for any other value.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
    Public Property Placeable As clsPatterns.PlaceMent
        Get
            Return _placeable
        End Get
        Set(value As clsPatterns.PlaceMent)
            _placeable = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' No Invalidate, so switching between the placement overlay and the shelf drawing needs a
    ''' separate repaint.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
    Public Property Placed As Boolean
        Get
            Return _placed
        End Get
        Set(value As Boolean)
            _placed = value
        End Set
    End Property

    ''' <summary>
    ''' Must be -1 or a valid index into _FileCase, because painting reads that entry. Setting it
    ''' does not repaint.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
    Public Property BaseCaseIndex As Integer
        Get
            Return _baseCaseIndex
        End Get
        Set(value As Integer)
            _baseCaseIndex = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> _
    Public Property Partnumber As String
        Get
            Return _partnumber
        End Get
        Set(value As String)
            _partnumber = value
        End Set
    End Property

    Enum ShelfBackers
        None = 0
        Laminate = 1
        Veneer = 2
        glass = 3
    End Enum

    Enum ShelfDoorOptions
        None = 0
        Veneer = 1
        Laminate = 2
        Glass = 3
    End Enum

    Enum ShelfDoorSets
        None = 0
        Sets_24_widths = 1
        Sets_half_widths = 2
    End Enum

    ''' <summary>
    ''' Each value is twice the number in its name and is used directly as a pixel height, both for
    ''' Me.Height and for the door rectangle in OnPaint.
    ''' </summary>
    Enum ShelfHeights
        SH_0 = 0
        SH_1 = 2
        SH_2 = 4
        SH_8 = 16
        SH_16 = 32
        SH_24 = 48
    End Enum

    ''' <summary>
    ''' There is no None member; the ShelfOption setter treats any unnamed value as veneer.
    ''' </summary>
    Enum ShelfSurfaceOptions
        Glass = 1
        Laminate = 2
        Veneer = 3
    End Enum

    Enum ShelfTypes
        None = 0
        Floor_Supported = 1
        suspended_shelf = 2
        Credenza_Top = 3
    End Enum

    ''' <summary>
    ''' The outer split is door versus no door. Without a door it draws the right strip, a backer
    ''' fill, and then either the placement overlay or the shelves. With a door, PatternSide,
    ''' NewDepth, Side and ShelfBacker decide whether the door rectangle, shelves with a
    ''' door-coloured fill, a plain backer fill or nothing is drawn.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g = e.Graphics
        Dim r As Rectangle
        Dim left_brushCabinet As Brush
        Dim pn As Pen = Pens.Black
        Dim i As Integer
        Dim light_brushSurface As SolidBrush

        ' Sienna stays the right-strip colour only when there is no base case.
        left_brushCabinet = Brushes.Sienna

        Dim door_margin As Integer

        ' Veneer material gives a saddle-brown surface brush and pen; every other material gives
        ' silver.
        If PatternMaterial = clsPatterns.Material.Veneer Then
            light_brushSurface = Brushes.SaddleBrown
            surfacePen = Pens.SaddleBrown
        Else
            light_brushSurface = Brushes.Silver
            surfacePen = Pens.Silver
        End If

        ' With a base case, the right strip follows that case's right leg material: laminate gives
        ' silver and anything else gives saddle brown.
        If _baseCaseIndex >= 0 Then
            If _FileCase(_baseCaseIndex).RightLegMaterial = clsPatterns.Material.Laminate Then
                left_brushCabinet = Brushes.Silver
            Else
                left_brushCabinet = Brushes.SaddleBrown
            End If
        End If

        If _door = ShelfDoorOptions.None Then

            ' Drawn first so that the backer fill, which stops 11 px short of the right edge,
            ' leaves the rightmost 11 px of this strip visible.
            DrawRightSadow(g, left_brushCabinet, pn)

            ' Reading wallBacker here also rebuilds _wallBackerBrush, which the fill in this
            ' branch depends on.
            If wallBacker <> clsWorkwall.WorkwallBackers.None Then
                If Depth = 22 Then
                    g.DrawLine(Pens.Black, Me.Width - 11, 0, Me.Width - 11, Me.Height - 19)
                End If

                ' The shelf backer, when set, wins over the wall backer for the fill colour.
                If _shelfBacker = ShelfBackers.None Then
                    r = New Rectangle(0, 0, Me.Width - 11, Me.Height)
                    g.FillRectangle(_wallBackerBrush, r)
                Else
                    r = New Rectangle(0, 0, Me.Width - 11, Me.Height)
                    g.FillRectangle(_backerBrush, r)
                End If
            Else
                If _shelfBacker <> ShelfBackers.None Then
                    If Depth = 22 Then
                        g.DrawLine(Pens.Black, Me.Width - 11, 0, Me.Width - 11, Me.Height - 19)
                    End If

                    r = New Rectangle(0, 0, Me.Width - 11, Me.Height)
                    g.FillRectangle(_backerBrush, r)
                Else
                    r = New Rectangle(0, 0, Me.Width - 11, Me.Height)
                    ' With neither backer, only floor-supported shelves get the material fill;
                    ' other types keep the control background.
                    If _type = ShelfTypes.Floor_Supported Then
                        If Depth = 22 Then
                            g.DrawLine(Pens.Black, Me.Width - 11, 0, Me.Width - 11, Me.Height - 19)
                        End If

                        g.FillRectangle(light_brushSurface, r)
                    End If
                End If
            End If

            ' The overlay covers the whole control and everything painted before it. A Placeable
            ' value other than Ok_Place or NotOk_Place leaves the drawing visible.
            If _placed = False Then

                r = New Rectangle(0, 0, Me.Width, Me.Height)
                If _placeable = clsPatterns.PlaceMent.Ok_Place Then
                    g.FillRectangle(Brushes.LightGreen, r)
                ElseIf _placeable = clsPatterns.PlaceMent.NotOk_Place Then
                    g.FillRectangle(Brushes.Crimson, r)
                End If

            Else 'place surface color

                ' On PatternSide 1 every shelf type is drawn, and the column dividers are added
                ' only when this control's Side matches.
                If PatternSide = 1 Then
                    Select Case _type
                        Case ShelfTypes.Floor_Supported
                            DrawSuspendedShelves(g)
                            DrawFloorSuportedShelves(g)
                        Case ShelfTypes.suspended_shelf
                            DrawSuspendedShelves(g)
                        Case ShelfTypes.Credenza_Top
                            DrawCredenzaTop(g)

                    End Select

                    If Side = PatternSide Then

                        If _type = ShelfTypes.Floor_Supported Then

                            For i = 1 To _col - 1
                                ' CInt rounds the column width before multiplying. If Width were
                                ' 215 with _col 3, 215/3 = 71.67 rounds to 72 and the lines land
                                ' at 72 and 144. Floor-supported dividers start at y 19, below the
                                ' top band.
                                g.DrawLine(BlackPen2, CInt(Me.Width / _col) * i, 19, CInt(Me.Width / _col) * i, Me.Height - 1)
                            Next

                        ElseIf _type = ShelfTypes.suspended_shelf Then

                            For i = 1 To _col - 1
                                g.DrawLine(BlackPen2, CInt(Me.Width / _col) * i, 0, CInt(Me.Width / _col) * i, Me.Height - 1)
                            Next

                        End If

                    End If
                    Me.BackColor = Color.White

                Else
                    ' Without a shelf backer on the other pattern side, shelves are always drawn
                    ' but dividers appear only at DP_42 with a matching Side.
                    If ShelfBacker = ShelfBackers.None Then
                        Select Case _type
                            Case ShelfTypes.Floor_Supported
                                DrawSuspendedShelves(g)
                                DrawFloorSuportedShelves(g)
                            Case ShelfTypes.suspended_shelf
                                DrawSuspendedShelves(g)
                            Case ShelfTypes.Credenza_Top
                                DrawCredenzaTop(g)
                        End Select

                        If NewDepth = clsPatterns.Depth.DP_42 Then
                            If Side = PatternSide Then
                                If _type = ShelfTypes.Floor_Supported Then
                                    For i = 1 To _col - 1
                                        g.DrawLine(BlackPen2, CInt(Me.Width / _col) * i, 19, CInt(Me.Width / _col) * i, Me.Height - 1)
                                    Next
                                ElseIf _type = ShelfTypes.suspended_shelf Then
                                    For i = 1 To _col - 1
                                        g.DrawLine(BlackPen2, CInt(Me.Width / _col) * i, 0, CInt(Me.Width / _col) * i, Me.Height - 1)
                                    Next
                                End If
                            End If

                        End If

                        Me.BackColor = Color.White
                    Else
                        ' At DP_22 the backer covers the whole control and no shelves are drawn;
                        ' only the bottom line and dividers, in a pen matched to the backer, mark
                        ' the columns.
                        If NewDepth = clsPatterns.Depth.DP_22 Then
                            r = New Rectangle(0, 0, Me.Width, Me.Height)
                            g.FillRectangle(_backerBrush, r)

                            ' DarkGray is the starting value and also the Laminate choice, so any
                            ' backer value not listed keeps it.
                            Dim sp_pn As Pen = Pens.DarkGray
                            If ShelfBacker = ShelfBackers.glass Then
                                sp_pn = Pens.AliceBlue
                            ElseIf ShelfBacker = ShelfBackers.Laminate Then
                                sp_pn = Pens.DarkGray
                            ElseIf ShelfBacker = ShelfBackers.Veneer Then
                                sp_pn = Pens.DimGray
                            End If

                            g.DrawLine(sp_pn, 0, Me.Height - 1, Me.Width, Me.Height - 1) 'bottom line

                            For i = 1 To _col - 1
                                g.DrawLine(sp_pn, CInt(Me.Width / _col) * i, 0, CInt(Me.Width / _col) * i, Me.Height - 1)
                            Next

                        ElseIf Side = PatternSide Then
                            ' Same side at a depth other than DP_22: the backer fills all but the
                            ' right 11 px, and the shelves are drawn on top of it.
                            g.DrawLine(Pens.Black, Me.Width - 11, 0, Me.Width - 11, Me.Height - 19)
                            r = New Rectangle(0, 0, Me.Width - 11, Me.Height)
                            g.FillRectangle(_backerBrush, r)

                            Select Case _type
                                Case ShelfTypes.Floor_Supported
                                    DrawSuspendedShelves(g)
                                    DrawFloorSuportedShelves(g)
                                Case ShelfTypes.suspended_shelf
                                    DrawSuspendedShelves(g)
                                Case ShelfTypes.Credenza_Top
                                    DrawCredenzaTop(g)
                            End Select

                            If Side = PatternSide Then
                                If _type = ShelfTypes.Floor_Supported Then
                                    For i = 1 To _col - 1
                                        g.DrawLine(BlackPen2, CInt(Me.Width / _col) * i, 19, CInt(Me.Width / _col) * i, Me.Height - 1)
                                    Next
                                ElseIf _type = ShelfTypes.suspended_shelf Then
                                    For i = 1 To _col - 1
                                        g.DrawLine(BlackPen2, CInt(Me.Width / _col) * i, 0, CInt(Me.Width / _col) * i, Me.Height - 1)
                                    Next
                                End If
                            End If

                        Else
                            ' Opposite side at a depth other than DP_22 with a backer: no shelf
                            ' shapes are drawn. The thick bottom line runs to Width - 10, a
                            ' material-coloured line covers the last 10 px, and a shelf-pen stub
                            ' rises 25 px at Width - 11. Dividers here split Width - 11, not the
                            ' full width.
                            r = New Rectangle(0, 0, Me.Width - 11, Me.Height)
                            g.FillRectangle(_backerBrush, r)
                            g.DrawLine(BlackPen2, 0, Me.Height - 1, (Me.Width - 11) + 1, Me.Height - 1)
                            g.DrawLine(surfacePen, Me.Width - 11, Me.Height - 1, Me.Width - 1, Me.Height - 1)
                            g.DrawLine(_shelfPen, Me.Width - 11, (Me.Height - 19) - 6, Me.Width - 11, Me.Height)

                            For i = 1 To _col - 1
                                g.DrawLine(BlackPen2, CInt((Me.Width - 11) / _col) * i, 0, CInt((Me.Width - 11) / _col) * i, Me.Height - 1)
                            Next

                        End If
                    End If
                End If

            End If

        Else
            ' On PatternSide 1 the door is drawn only at DP_22, or at DP_42 when Side matches. At
            ' DP_42 on the other side, and at any other depth, nothing at all is painted.
            If PatternSide = 1 Then
                If NewDepth = clsPatterns.Depth.DP_22 Or (NewDepth = clsPatterns.Depth.DP_42 And Side = PatternSide) Then
                    If _type = ShelfTypes.Floor_Supported Then
                        ' A 19 px margin puts the door below the top band drawn by
                        ' DrawFloorSuportedShelves.
                        door_margin = 19
                        DrawRightSadow(g, left_brushCabinet, pn)
                        DrawFloorSuportedShelves(g)
                    Else
                        door_margin = 0
                    End If

                    ' The height _height - 1 makes the door end at Height - 1. For example, SH_16
                    ' floor-supported has Height 51, and a rectangle at y 19 with height 31
                    ' reaches 50; a suspended one at y 0 with height 31 reaches 31.
                    r = New Rectangle(0, door_margin, Me.Width - 1, _height - 1)
                    g.FillRectangle(_doorBrush, r)
                    g.DrawRectangle(pn, r)

                    ' Per-column sets draw a thin line at each column boundary, then thick lines
                    ' inset 5 px and lock images whose positions depend on the case width.
                    If _doorSets = ShelfDoorSets.Sets_24_widths Then
                        For i = 1 To _col - 1
                            g.DrawLine(Pens.Black, CInt(Me.Width / _col) * i, door_margin, CInt(Me.Width / _col) * i, Me.Height - 1) ' left door
                        Next

                        ' With 3 columns, the thick lines sit 5 px in from each edge and 5 px
                        ' right of the first boundary. The locks go 10 px left of the first
                        ' boundary and 1 px right of the second.
                        If _width = clsPatterns.CaseWidths.CW_72 Then
                            g.DrawLine(BlackPen2, Me.Width - 5, door_margin + 5, Me.Width - 5, Me.Height - 5) ' right
                            g.DrawLine(BlackPen2, 5, door_margin + 5, 5, Me.Height - 5) ' left
                            g.DrawLine(BlackPen2, CInt(Me.Width / _col) + 5, door_margin + 5, CInt(Me.Width / _col) + 5, Me.Height - 5) ' left door
                            DrawDoorLock(g, CInt(Me.Width / _col) - 10, Me.Height - 10) ' left door lock
                            DrawDoorLock(g, CInt(Me.Width / _col) * 2 + 1, Me.Height - 10) ' right door lock
                        ElseIf _width = clsPatterns.CaseWidths.CW_96 Then
                            g.DrawLine(BlackPen2, Me.Width - 5, door_margin + 5, Me.Width - 5, Me.Height - 5) ' right
                            g.DrawLine(BlackPen2, 5, door_margin + 5, 5, Me.Height - 5) ' left
                            ' The centre lines use Width / 2, but the locks use _col (4), so they
                            ' sit 1 px right of the first quarter and 10 px left of the third
                            ' quarter.
                            g.DrawLine(BlackPen2, CInt(Me.Width / 2) - 5, door_margin + 5, CInt(Me.Width / 2) - 5, Me.Height - 5) ' left door
                            g.DrawLine(BlackPen2, CInt(Me.Width / 2) + 5, door_margin + 5, CInt(Me.Width / 2) + 5, Me.Height - 5) ' right door
                            DrawDoorLock(g, CInt(Me.Width / _col) + 1, Me.Height - 10)                  ' left door lock
                            DrawDoorLock(g, CInt(Me.Width / _col) * 3 - 10, Me.Height - 10)
                        ElseIf _width = clsPatterns.CaseWidths.CW_120 Then
                            g.DrawLine(BlackPen2, Me.Width - 5, door_margin + 5, Me.Width - 5, Me.Height - 5) ' right
                            g.DrawLine(BlackPen2, 5, door_margin + 5, 5, Me.Height - 5) ' left
                            ' With 5 columns, the thick lines sit at two fifths plus and minus 5
                            ' and at three fifths plus 5. The locks go at one fifth plus 1, four
                            ' fifths plus 1 and three fifths minus 10.
                            g.DrawLine(BlackPen2, CInt(Me.Width / _col) * 2 - 5, door_margin + 5, CInt(Me.Width / _col) * 2 - 5, Me.Height - 5) ' left door
                            g.DrawLine(BlackPen2, CInt(Me.Width / _col) * 2 + 5, door_margin + 5, CInt(Me.Width / _col) * 2 + 5, Me.Height - 5) ' right door
                            g.DrawLine(BlackPen2, CInt(Me.Width / _col) * 3 + 5, door_margin + 5, CInt(Me.Width / _col) * 3 + 5, Me.Height - 5) ' right door
                            DrawDoorLock(g, CInt(Me.Width / _col) + 1, Me.Height - 10)               ' left door lock
                            DrawDoorLock(g, CInt(Me.Width / _col) * 4 + 1, Me.Height - 10)               ' right door lock
                            DrawDoorLock(g, CInt(Me.Width / _col) * 3 - 10, Me.Height - 10)
                        End If
                    ElseIf _doorSets = ShelfDoorSets.Sets_half_widths Then
                        g.DrawLine(pn, CInt(Me.Width / 2), door_margin, CInt(Me.Width / 2), Me.Height - 1) '  left door
                        DrawDoorLock(g, CInt(Me.Width / 2) + 1, Me.Height - 10) ' right door lock
                        g.DrawLine(BlackPen2, 5, door_margin + 5, 5, Me.Height - 5) ' left
                        g.DrawLine(BlackPen2, Me.Width - 5, door_margin + 5, Me.Width - 5, Me.Height - 5) 'right
                    End If
                End If
            ElseIf NewDepth = clsPatterns.Depth.DP_22 Then
                ' Other pattern side at DP_22 without a backer: the door colour fills all but the
                ' right 11 px, shelves are drawn over it, and dividers are added when Side
                ' matches.
                If ShelfBacker = ShelfBackers.None Then
                    DrawRightSadow(g, left_brushCabinet, pn)
                    r = New Rectangle(0, 0, Me.Width - 11, Me.Height)
                    g.FillRectangle(_doorBrush, r)

                    Select Case _type
                        Case ShelfTypes.Floor_Supported
                            DrawSuspendedShelves(g)
                            DrawFloorSuportedShelves(g)
                        Case ShelfTypes.suspended_shelf
                            DrawSuspendedShelves(g)
                        Case ShelfTypes.Credenza_Top
                            DrawCredenzaTop(g)
                    End Select

                    If Side = PatternSide Then
                        If _type = ShelfTypes.Floor_Supported Then
                            For i = 1 To _col - 1
                                g.DrawLine(BlackPen2, CInt(Me.Width / _col) * i, 19, CInt(Me.Width / _col) * i, Me.Height - 1)
                            Next
                        ElseIf _type = ShelfTypes.suspended_shelf Then
                            For i = 1 To _col - 1
                                g.DrawLine(BlackPen2, CInt(Me.Width / _col) * i, 0, CInt(Me.Width / _col) * i, Me.Height - 1)
                            Next
                        End If
                    End If
                Else
                    ' With a backer the backer covers the whole control, so no door rectangle is
                    ' drawn at all.
                    r = New Rectangle(0, 0, Me.Width, Me.Height)
                    g.FillRectangle(_backerBrush, r)
                    g.DrawLine(Pens.Black, 0, Me.Height - 1, Me.Width, Me.Height - 1)

                    If _type = ShelfTypes.Floor_Supported Then
                        For i = 1 To _col - 1
                            g.DrawLine(BlackPen2, CInt(Me.Width / _col) * i, 19, CInt(Me.Width / _col) * i, Me.Height - 1)
                        Next
                    ElseIf _type = ShelfTypes.suspended_shelf Then
                        For i = 1 To _col - 1
                            g.DrawLine(BlackPen2, CInt(Me.Width / _col) * i, 0, CInt(Me.Width / _col) * i, Me.Height - 1)
                        Next
                    End If
                End If

            Else
                ' Other pattern side at any depth except DP_22: the same door drawing as on
                ' PatternSide 1, whatever Side is.
                If _type = ShelfTypes.Floor_Supported Then
                    door_margin = 19
                    DrawRightSadow(g, left_brushCabinet, pn)
                    DrawFloorSuportedShelves(g)
                Else
                    door_margin = 0
                End If

                r = New Rectangle(0, door_margin, Me.Width - 1, _height - 1)
                g.FillRectangle(_doorBrush, r)
                g.DrawRectangle(pn, r)

                If _doorSets = ShelfDoorSets.Sets_24_widths Then
                    For i = 1 To _col - 1
                        g.DrawLine(Pens.Black, CInt(Me.Width / _col) * i, door_margin, CInt(Me.Width / _col) * i, Me.Height - 1) ' left door
                    Next

                    If _width = clsPatterns.CaseWidths.CW_72 Then
                        g.DrawLine(BlackPen2, Me.Width - 5, door_margin + 5, Me.Width - 5, Me.Height - 5) ' right
                        g.DrawLine(BlackPen2, 5, door_margin + 5, 5, Me.Height - 5) ' left
                        g.DrawLine(BlackPen2, CInt(Me.Width / _col) + 5, door_margin + 5, CInt(Me.Width / _col) + 5, Me.Height - 5) ' left door
                        DrawDoorLock(g, CInt(Me.Width / _col) - 10, Me.Height - 10) ' left door lock
                        DrawDoorLock(g, CInt(Me.Width / _col) * 2 + 1, Me.Height - 10) ' right door lock
                    ElseIf _width = clsPatterns.CaseWidths.CW_96 Then
                        g.DrawLine(BlackPen2, Me.Width - 5, door_margin + 5, Me.Width - 5, Me.Height - 5) ' right
                        g.DrawLine(BlackPen2, 5, door_margin + 5, 5, Me.Height - 5) ' left
                        g.DrawLine(BlackPen2, CInt(Me.Width / 2) - 5, door_margin + 5, CInt(Me.Width / 2) - 5, Me.Height - 5) ' left door
                        g.DrawLine(BlackPen2, CInt(Me.Width / 2) + 5, door_margin + 5, CInt(Me.Width / 2) + 5, Me.Height - 5) ' right door
                        DrawDoorLock(g, CInt(Me.Width / _col) + 1, Me.Height - 10)                  ' left door lock
                        DrawDoorLock(g, CInt(Me.Width / _col) * 3 - 10, Me.Height - 10)
                    ElseIf _width = clsPatterns.CaseWidths.CW_120 Then
                        g.DrawLine(BlackPen2, Me.Width - 5, door_margin + 5, Me.Width - 5, Me.Height - 5) ' right
                        g.DrawLine(BlackPen2, 5, door_margin + 5, 5, Me.Height - 5) ' left
                        g.DrawLine(BlackPen2, CInt(Me.Width / _col) * 2 - 5, door_margin + 5, CInt(Me.Width / _col) * 2 - 5, Me.Height - 5) ' left door
                        g.DrawLine(BlackPen2, CInt(Me.Width / _col) * 2 + 5, door_margin + 5, CInt(Me.Width / _col) * 2 + 5, Me.Height - 5) ' right door
                        g.DrawLine(BlackPen2, CInt(Me.Width / _col) * 3 + 5, door_margin + 5, CInt(Me.Width / _col) * 3 + 5, Me.Height - 5) ' right door
                        DrawDoorLock(g, CInt(Me.Width / _col) + 1, Me.Height - 10)               ' left door lock
                        DrawDoorLock(g, CInt(Me.Width / _col) * 4 + 1, Me.Height - 10)               ' right door lock
                        DrawDoorLock(g, CInt(Me.Width / _col) * 3 - 10, Me.Height - 10)
                    End If
                ElseIf _doorSets = ShelfDoorSets.Sets_half_widths Then
                    g.DrawLine(pn, CInt(Me.Width / 2), door_margin, CInt(Me.Width / 2), Me.Height - 1) '  left door
                    DrawDoorLock(g, CInt(Me.Width / 2) + 1, Me.Height - 10) ' right door lock
                    g.DrawLine(BlackPen2, 5, door_margin + 5, 5, Me.Height - 5) ' left
                    g.DrawLine(BlackPen2, Me.Width - 5, door_margin + 5, Me.Width - 5, Me.Height - 5) 'right
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws the Lock resource image with its top-left corner at (x, y), and only when DoorLock is
    ''' True, so callers can pass positions unconditionally.
    ''' </summary>
    Private Sub DrawDoorLock(ByVal g As System.Drawing.Graphics, ByVal x As Integer, ByVal y As Integer)
        If DoorLock = True Then
            g.DrawImage(My.Resources.Resources.Lock, x, y)
        End If
    End Sub

    ''' <summary>
    ''' Fills a strip Depth px wide down the full right side with the given brush and draws its left
    ''' edge in the given pen.
    ''' </summary>
    Private Sub DrawRightSadow(ByVal g As System.Drawing.Graphics, ByVal surfaceBrush As SolidBrush, ByVal pn As Pen)

        g.FillPolygon(surfaceBrush, New PointF() {New Point(Me.Width - Depth, 0), _
                                         New Point(Me.Width, 0), _
                                         New Point(Me.Width, Me.Height), _
                                         New Point(Me.Width - Depth, Me.Height)})

        g.DrawLine(pn, Me.Width - Depth, 0, Me.Width - Depth, Me.Height - 1)

    End Sub

    ''' <summary>
    ''' Draws the shelf surface as a 25 px (19 + 6) band at the bottom whose right edge slants 11 px
    ''' outward. For example, at Height 32 the band's top is y 7. The opposite side at DP_42 shifts
    ''' the slant 11 px left and covers the last 11 px of the bottom with surfacePen, which OnPaint
    ''' must have set.
    ''' </summary>
    Private Sub DrawSuspendedShelves(g As Graphics)

        If NewDepth = clsPatterns.Depth.DP_42 Then
            If Me.Side = PatternSide Then
                g.FillPolygon(_shelfBrush, New PointF() {New Point(0, Me.Height - 19 - 6), _
                                                       New Point(Me.Width - 11, Me.Height - 19 - 6), _
                                                       New Point(Me.Width, Me.Height), _
                                                       New Point(0, Me.Height)})


                g.DrawLine(_shelfPen, 0, Me.Height - 19 - 6, Me.Width - 11, Me.Height - 19 - 6)
                g.DrawLine(_shelfPen, Me.Width - 11, Me.Height - 19 - 6, Me.Width, Me.Height)
                g.DrawLine(BlackPen2, 0, Me.Height - 1, Me.Width, Me.Height - 1)

            Else
                g.FillPolygon(_shelfBrush, New PointF() {New Point(0, Me.Height - 19 - 6), _
                                                       New Point(Me.Width - 22, Me.Height - 19 - 6), _
                                                       New Point(Me.Width - 11, Me.Height), _
                                                       New Point(0, Me.Height)})


                g.DrawLine(_shelfPen, 0, Me.Height - 19 - 6, Me.Width - 22, Me.Height - 19 - 6)
                g.DrawLine(_shelfPen, Me.Width - 22, Me.Height - 19 - 6, Me.Width - 11, Me.Height)

                g.DrawLine(BlackPen2, 0, Me.Height - 1, Me.Width - 11, Me.Height - 1)
                g.DrawLine(surfacePen, Me.Width - 11 - 1, Me.Height - 1, Me.Width - 1, Me.Height - 1)

            End If
        Else
            g.FillPolygon(_shelfBrush, New PointF() {New Point(0, Me.Height - 19 - 6), _
                                                   New Point(Me.Width - 11, Me.Height - 19 - 6), _
                                                   New Point(Me.Width, Me.Height), _
                                                   New Point(0, Me.Height)})


            g.DrawLine(_shelfPen, 0, Me.Height - 19 - 6, Me.Width - 11, Me.Height - 19 - 6)
            g.DrawLine(_shelfPen, Me.Width - 11, Me.Height - 19 - 6, Me.Width, Me.Height)
            g.DrawLine(BlackPen2, 0, Me.Height - 1, Me.Width, Me.Height - 1)

        End If

    End Sub


    ''' <summary>
    ''' Example: SH_2 gives Height 23, so the extra 2 px strip fills y 19 and 20 and the thick
    ''' bottom line sits at y 22. Other heights get only the top band and the bottom line.
    ''' </summary>
    Private Sub DrawCredenzaTop(g As Graphics)
        DrawFloorSuportedShelves(g)
        If _height = ShelfHeights.SH_2 Then
            g.FillRectangle(_shelfBrush, New Rectangle(0, Me.Height - 4, Me.Width, 2))
        End If

        g.DrawLine(BlackPen2, 0, Me.Height - 1, Me.Width, Me.Height - 1)
    End Sub

    ''' <summary>
    ''' Fills the 19 px band that the ShelfHeight setter reserves for Floor_Supported and
    ''' Credenza_Top, with its right edge slanting from Width - 11 at the top to Width at y 19.
    ''' </summary>
    Private Sub DrawFloorSuportedShelves(g As Graphics)

        g.FillPolygon(_shelfBrush, New PointF() {New Point(0, 0), _
                                                  New Point(Me.Width - 11, 0), _
                                                  New Point(Me.Width, 19), _
                                                  New Point(0, 19)})

        If CredenzaGrommet = True And _type = ShelfTypes.Credenza_Top Then
            Dim r As New Rectangle(5, 3, 7, 3)
            ' The second grommet ends 5 px left of Width - 11, which mirrors the first one's 5 px
            ' inset from the left edge.
            Dim r2 As New Rectangle(Me.Width - 11 - 12, 3, 7, 3)
            g.DrawRectangle(Pens.Black, r)
            g.DrawRectangle(Pens.Black, r2)
        End If


        g.DrawLine(_shelfPen, 0, 0, (Me.Width - 11), 0)
        g.DrawLine(_shelfPen, (Me.Width - 11), 0, Me.Width, 19)
        g.DrawLine(BlackPen2, 0, 19, Me.Width, 19)

    End Sub

    ''' <summary>
    ''' Assigns the field directly instead of using ShelfOption, so _shelfBrush and _shelfPen are
    ''' not rebuilt and no repaint is requested. Any material other than Laminate or Veneer maps to
    ''' Glass.
    ''' </summary>
    Private Sub ctlShelves_Load(sender As Object, e As EventArgs) Handles Me.Load
        If PatternMaterial = clsPatterns.Material.Laminate Then
            _option = ShelfSurfaceOptions.Laminate
        ElseIf PatternMaterial = clsPatterns.Material.Veneer Then
            _option = ShelfSurfaceOptions.Veneer
        Else
            _option = ShelfSurfaceOptions.Glass
        End If
    End Sub
End Class
