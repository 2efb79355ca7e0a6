' Draws one base storage unit as a Windows Forms control derived from Storage, in one of three
' views: a green plan for the top view, a detailed front view, or a labelled back panel. Public
' properties hold the configuration. The width and height setters resize the control from the enum
' values themselves, and the configuration setter also fixes the attachment type and the pull
' option. OnPaint first computes bottomLine and Quarter, which every private drawing helper reads.
' It then dispatches on BaseUnitConfigurationType to one helper that draws drawers, lateral
' drawers, doors and open sections, and afterwards to drawShelf, which places dashed shelf lines
' at evenly spaced heights. The selection overlays come last, so they sit on top of the unit.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic
Imports System.Drawing.Imaging
''' <summary>
''' The configuration lives in private backing fields behind the properties. Drawing state such as
''' bottomLine and Quarter is rewritten on every paint, so the helpers must only run from inside
''' OnPaint.
''' </summary>
Public Class BaseUnit
    Inherits Storage
    ''' <summary>
    ''' The values are fixed explicitly, with N set to 0 so that an unassigned variable of this type
    ''' reads as N.
    ''' </summary>
    Public Enum FinishedBackOption
        L = 1
        W = 2
        S = 3
        N = 0
    End Enum
    ''' <summary>
    ''' This enum backs DoorOption. MatchDrawerPull is 0, which is also the starting value of the
    ''' _doorOption field.
    ''' </summary>
    Public Enum DoorOptions
        MatchDrawerPull = 0
        TouchLatch = 1
    End Enum
    ''' <summary>
    ''' The attachmentType field starts at 0, which is N. The BaseUnitConfigurationType setter then
    ''' moves it to A for drawer-bearing configurations and to B for open, door and sliding ones.
    ''' </summary>
    Public Enum AttachmentTypes
        A = 1
        B = 2
        N = 0
    End Enum
    ''' <summary>
    ''' Picks the view from TopView and FacingFront. It draws the body, then the legs in the front
    ''' and back views, then the selection and hover overlays. The private helpers called from here
    ''' read bottomLine and Quarter, so both must be assigned before any helper runs.
    ''' </summary>
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' With this in place, a failing drawing statement is skipped and painting continues with
        ' the next one, so one bad value does not abort the rest of the picture.
        On Error Resume Next
        Dim g As Graphics = e.Graphics
        ' The bottom 10 pixels hold the legs and 2 more form the frame line, so the interior floor
        ' sits 12 pixels above the control's bottom edge. For example, a control 160 high gives
        ' bottomLine 148.
        bottomLine = Me.Height - 10 - 2
        ' The division yields a Double that is rounded when stored into the Integer field. For
        ' example, a Width of 124 gives (124 - 4) / 4 = 30. The triple configurations use it to
        ' split the width into quarter sections.
        Quarter = (Me.Width - 4) / 4
        Dim boxSize As RectangleF
        With Me
            ' This is the text area for the back view: 2 pixels in from each side and starting 22
            ' pixels down. Its height takes off 24 pixels in total.
            boxSize = New RectangleF(2, 22, .Width - 4, .Height - 4 - 20)
        End With
        ' The top view ignores the configuration entirely. It shows only a coloured plan, dashed
        ' outlines and the part number.
        If TopView Then
            Dim rect As Rectangle
            rect = New Rectangle(0, 0, Me.Width - 1, Me.Height - 1)
            ' SideOne gets the lighter green and every other location gets the darker green, so
            ' units on different sides can be told apart in plan.
            If StorageLocation = cStorage.StorageLocations.SideOne Then
                g.FillRectangle(Brushes.ForestGreen, rect)
            Else
                g.FillRectangle(Brushes.DarkGreen, rect)
            End If
            ' This pen is 2 pixels wide with flat dash caps. It is created per paint and disposed
            ' after the dashed lines are drawn.
            Dim pn_dash As Pen = New Pen(Brushes.Silver, 2)
            pn_dash.DashStyle = Drawing2D.DashStyle.Dash
            pn_dash.DashCap = DashCap.Flat
            Dim DashX1 As Integer = 4
            Dim DashX2 As Integer = 8
            Dim DashY1 As Integer = 4
            Dim dashYU As Integer = Me.Height - 5
            Dim dashXR As Integer = Me.Width - 5
            Dim DashXR1 As Integer = Me.Width - 9
            Dim Dashym As Integer = Me.Height / 2 - 2
            Dim DashyP As Integer = Me.Height / 2 + 2
            Dim Dashxm As Integer = Me.Width / 2 - 2
            Dim DashxP As Integer = Me.Width / 2 + 2
            Dim Dash1 As Integer = 10
            Dim Dash2 As Integer = 14
            Dim DashY As Integer = Me.Height - 10
            Dim DashY1b As Integer = DashY - 4
            Dim DashxT As Integer = Me.Width / 4
            Dim DashXH As Integer = Me.Width / 2
            ' These are two vertical pairs 4 pixels apart: x = 4 and 8 on the left, Width - 9 and
            ' Width - 5 on the right. Each runs from y = 4 to Height - 5.
            g.DrawLine(pn_dash, DashX1, DashY1, DashX1, dashYU)
            g.DrawLine(pn_dash, DashX2, DashY1, DashX2, dashYU)
            g.DrawLine(pn_dash, dashXR, DashY1, dashXR, dashYU)
            g.DrawLine(pn_dash, DashXR1, DashY1, DashXR1, dashYU)

            ' A horizontal pair sits at half height minus and plus 2, spanning between the inner
            ' vertical lines at x = 8 and Width - 9.
            g.DrawLine(pn_dash, DashX2, Dashym, DashXR1, Dashym)
            g.DrawLine(pn_dash, DashX2, DashyP, DashXR1, DashyP)
            ' Double and triple widths get an extra vertical pair at the horizontal centre, plus
            ' and minus 2 pixels. A single width has only the outer pairs.
            If WidthType = cStorage.StorageWidthType.SW_Double Or WidthType = cStorage.StorageWidthType.SW_Triple Then
                g.DrawLine(pn_dash, Dashxm, DashY1, Dashxm, dashYU)
                g.DrawLine(pn_dash, DashxP, DashY1, DashxP, dashYU)
            End If
            ' Only this locally created pen is disposed. The stock Pens and Brushes used elsewhere
            ' belong to the framework.
            pn_dash.Dispose()
            ' The part number is written in white just below the lower horizontal dashed line,
            ' starting at the left edge.
            g.DrawString(Me.Partnumber, Me.Font, Brushes.White, 0, DashyP + 1)
            ' The overlays are drawn after the plan so they appear on top of it.
            If SelectCase Then OnSelected(g)
            If MouseOnCase Then OnCase(g)
        Else
            ' A unit with no configuration paints nothing at all in the front and back views, not
            ' even the legs or the selection overlay.
            If BaseUnitConfigurationType = DRATAREN.cStorage.BaseUnitConfiguration.None Then Exit Sub
            If FacingFront Then
                ' A 2-pixel strip across the full width forms the top of the frame.
                FillPolygonShadow(g, New PointF(0, 0), New PointF(Me.Width, 0), New PointF(Me.Width, 2), New PointF(0, 2), StoragePaintComponents.DarkGray)
                ' The left side of the frame is 2 pixels wide and runs from the top strip down to
                ' bottomLine.
                FillPolygonShadow(g, New PointF(0, 2), New PointF(2, 2), New PointF(2, bottomLine), New PointF(0, bottomLine), StoragePaintComponents.DarkGray)
                ' The right wall sits ControlBoard pixels in from the control's right edge, so the
                ' interior width excludes that margin.
                FillPolygonShadow(g, New PointF(Me.Width - 2 - ControlBoard, 2), New PointF(Me.Width - ControlBoard, 2), New PointF(Me.Width - ControlBoard, bottomLine), New PointF(Me.Width - 2 - ControlBoard, bottomLine), StoragePaintComponents.DarkGray)

                ' This fills the 2-pixel band between bottomLine and Height - 10 across the full
                ' width, just above the leg strip.
                FillPolygonShadow(g, New PointF(0, bottomLine), New PointF(0, Me.Height - 10), New PointF(Me.Width, Me.Height - 10), New PointF(Me.Width, Me.bottomLine), StoragePaintComponents.Gray) 'Sides
                ' The whole interior between the walls and from y = 2 to bottomLine is filled as
                ' open space first. The configuration helpers paint drawers and doors over it
                ' afterwards.
                FillPolygonShadow(g, New PointF(2, 2), New PointF(Me.Width - 2 - ControlBoard, 2), New PointF(Me.Width - 2 - ControlBoard, Me.bottomLine), New PointF(2, Me.bottomLine), StoragePaintComponents.Open) 'Open
                ' This trapezoid runs along the inside of the right wall. It is full height at the
                ' wall and 20 pixels shorter at its left edge, which gives the interior a depth
                ' effect.
                FillPolygonShadow(g, New PointF(Me.Width - CaseLeg - ControlBoard, 2), New PointF(Me.Width - 2 - ControlBoard, 2), New PointF(Me.Width - 2 - ControlBoard, Me.bottomLine - 1), New PointF(Me.Width - CaseLeg - ControlBoard, Me.bottomLine - 20 - 1), StoragePaintComponents.Open) 'Open
                ' This line marks the back edge of the interior floor, 21 pixels above bottomLine.
                ' It meets the trapezoid drawn just before it.
                g.DrawLine(Pens.Black, 2, bottomLine - 20 - 1, Me.Width - CaseLeg - ControlBoard, bottomLine - 20 - 1)
                ' Shelf-position dots go along the right wall of the interior, at the same heights
                ' drawShelf uses.
                DrawDot(g, Me.Width - 10, Me.Width - 20)

                ' X1 and X1a are the inner edges of the left and right halves, 2 pixels apart
                ' around the centre divider. For example, a Width of 124 gives X1 = 61 and X1a =
                ' 63.
                Dim X1 As Integer = CInt(Me.Width / 2) - 1
                Dim X1a As Integer = CInt(Me.Width / 2) + 1
                ' XF is the inner right edge, just left of the right wall. W2 = 3 is the matching
                ' inner left edge.
                Dim XF As Integer = Me.Width - 2 - ControlBoard
                Dim W2 As Integer = 3
                ' These are the quarter boundaries for the triple layouts. With Quarter = 30, x1q
                ' = 31 and X1Q3 = 93, so the outer quarters are 3..31 and 93..XF.
                Dim x1q As Integer = Quarter + 1
                Dim X1Q3 As Integer = Quarter * 3 + 3
                ' Each case first draws the fronts for its configuration and then the shelf lines
                ' for the open parts. Configurations that have no case here show only the open
                ' interior drawn above.
                Select Case BaseUnitConfigurationType
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Single_Open
                        ' The single open unit gets all AccessoryShelf1 shelves across the full
                        ' interior width.
                        g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
                        drawShelf(g, W2, XF, Me.AccessoryShelf1)
                    ' The left half takes shelves up to its number of shelf positions (2, 3 or 4
                    ' by height, matching SpaceBetweenShelves) and the rest spill into the right
                    ' half. For example, Two_High with AccessoryShelf1 = 6 draws 4 lines on the
                    ' left and 2 on the right.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Double_Open
                        DrawDoubleOpen(g)
                        g.DrawString("Open", Me.Font, txtBrush, New Point(CInt(Me.Width / 2) + 5, lblY_Pos))
                        g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
                        Select Case BUHeight
                            Case cStorage.BaseUnitHeight.One_High
                                If AccessoryShelf1 <= 2 Then
                                    drawShelf(g, W2, X1, Me.AccessoryShelf1)
                                Else
                                    drawShelf(g, W2, X1, 2)
                                    drawShelf(g, X1a, XF, Me.AccessoryShelf1 - 2)
                                End If
                            Case cStorage.BaseUnitHeight.One_One_Half_High
                                If Me.AccessoryShelf1 <= 3 Then
                                    drawShelf(g, W2, X1, Me.AccessoryShelf1)
                                Else
                                    drawShelf(g, W2, X1, 3)
                                    drawShelf(g, X1a, XF, Me.AccessoryShelf1 - 3)
                                End If
                            Case cStorage.BaseUnitHeight.Two_High
                                If Me.AccessoryShelf1 <= 4 Then
                                    drawShelf(g, W2, X1, Me.AccessoryShelf1)
                                Else
                                    drawShelf(g, W2, X1, 4)
                                    drawShelf(g, X1a, XF, Me.AccessoryShelf1 - 4)
                                End If
                        End Select
                    ' The helper is passed 2 as its x and the full Width, so the drawer band spans
                    ' the interior. Shelves are then drawn across the full width below it.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen
                        DrawSingleBoxOpen(g, 2, Me.Width)
                        drawShelf(g, W2, XF, Me.AccessoryShelf1)
                    ' Only Two_High gets a shelf here. locX is computed exactly as drawShelf
                    ' computes its spacing for Two_High, so the loop starts and ends on the same
                    ' position and at most one shelf line is drawn above the lateral drawer.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral
                        DrawSingleOpenLateral(g, 2)
                        If BUHeight = cStorage.BaseUnitHeight.Two_High Then
                            Dim locX As Integer = (Me.Height - 10) / 5
                            drawShelf(g, W2, XF, Me.AccessoryShelf1, locX)
                        End If
                    ' The stacked drawer and lateral leave only a small open space above them, and
                    ' no shelf lines are drawn in this case.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_OpenBoxLateral
                        DrawSingleOpenBoxLateral(g, 2)
                    ' The open side, named by OpenLocation, fills first up to its capacity and any
                    ' extra goes to the other half. One_High has no case, so no shelves are drawn
                    ' at that height.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open
                        DrawDoubleBoxOpen(g)
                        If OpenLocation = cStorage.OpenBoxLocation.Left Then
                            Select Case BUHeight
                                Case cStorage.BaseUnitHeight.One_One_Half_High
                                    If Me.AccessoryShelf1 <= 3 Then
                                        drawShelf(g, W2, X1, Me.AccessoryShelf1)
                                    Else
                                        drawShelf(g, W2, X1, 3)
                                        drawShelf(g, X1a, XF, Me.AccessoryShelf1 - 3)
                                    End If
                                Case cStorage.BaseUnitHeight.Two_High
                                    If Me.AccessoryShelf1 <= 4 Then
                                        drawShelf(g, W2, X1, Me.AccessoryShelf1)
                                    Else
                                        drawShelf(g, W2, X1, 4)
                                        drawShelf(g, X1a, XF, Me.AccessoryShelf1 - 4)
                                    End If
                            End Select
                        Else
                            ' Any OpenLocation other than Left, including NA, takes this branch
                            ' and treats the right half as the open side that fills first.
                            Select Case BUHeight
                                Case cStorage.BaseUnitHeight.One_One_Half_High
                                    If Me.AccessoryShelf1 <= 3 Then
                                        drawShelf(g, X1a, XF, Me.AccessoryShelf1)
                                    Else
                                        drawShelf(g, X1a, XF, 3)
                                        drawShelf(g, W2, X1, Me.AccessoryShelf1 - 3)
                                    End If
                                Case cStorage.BaseUnitHeight.Two_High
                                    If Me.AccessoryShelf1 <= 4 Then
                                        drawShelf(g, X1a, XF, Me.AccessoryShelf1)
                                    Else
                                        drawShelf(g, X1a, XF, 4)
                                        drawShelf(g, W2, X1, Me.AccessoryShelf1 - 4)
                                    End If
                            End Select
                        End If
                    ' Shelves appear only for Two_High. The open half takes up to 4, and any
                    ' overflow goes above the lateral drawer in the other half. Because it is
                    ' passed locX, that overflow yields at most one line there.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open
                        DrawDoubleLateralOpen(g)
                        If BUHeight = cStorage.BaseUnitHeight.Two_High Then
                            Dim locX As Integer = (Me.Height - 10) / 5
                            If OpenLocation = cStorage.OpenBoxLocation.Left Then
                                If Me.AccessoryShelf1 <= 4 Then
                                    drawShelf(g, W2, X1, Me.AccessoryShelf1)
                                Else
                                    drawShelf(g, W2, X1, 4)
                                    drawShelf(g, X1a, XF, Me.AccessoryShelf1 - 4, locX)
                                End If
                            Else
                                If Me.AccessoryShelf1 <= 4 Then
                                    drawShelf(g, X1a, XF, Me.AccessoryShelf1)
                                Else
                                    drawShelf(g, X1a, XF, 4)
                                    drawShelf(g, W2, X1, Me.AccessoryShelf1 - 4, locX)
                                End If
                            End If
                        End If
                    ' All AccessoryShelf1 shelves go into the open half with no cap and no
                    ' overflow, and only for Two_High.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenBoxLateral_Open
                        drawDoubleOpenBoxLateral(g)
                        If BUHeight = cStorage.BaseUnitHeight.Two_High Then
                            If OpenLocation = cStorage.OpenBoxLocation.Left Then
                                drawShelf(g, W2, X1, Me.AccessoryShelf1)
                            Else
                                drawShelf(g, X1a, XF, Me.AccessoryShelf1)
                            End If
                        End If
                    ' The three single drawer combinations fill the interior with drawers, so no
                    ' shelf lines are drawn for them.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Single_DrawerCombinations_Lateral
                        drawSingleLateral(g)
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Single_DrawerCombinations_BoxLateral
                        DrawSingleBoxLateral(g)
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Single_DrawerCombinations_LateralLateral
                        DrawSingleLateralLateral(g)
                    ' The open half named by OpenLocation receives every AccessoryShelf1 shelf.
                    ' drawShelf itself stops once the positions run out.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Double_DrawerCombinations_Open_Lateral
                        DoubledrawerCombinationsLateral_Open(g)
                        If OpenLocation = cStorage.OpenBoxLocation.Left Then
                            drawShelf(g, W2, X1, Me.AccessoryShelf1)
                        Else
                            drawShelf(g, X1a, XF, Me.AccessoryShelf1)
                        End If
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Double_DrawerCombinations_BoxLateral_Open
                        DoubledrawerCombinationsBoxLateral_Open(g)
                        If OpenLocation = cStorage.OpenBoxLocation.Left Then
                            drawShelf(g, W2, X1, Me.AccessoryShelf1)
                        Else
                            drawShelf(g, X1a, XF, Me.AccessoryShelf1)
                        End If
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Double_DrawerCombinations_LateralLateral_Open
                        DoubledrawerCombinationsLateralLateral_Open(g)
                        If OpenLocation = cStorage.OpenBoxLocation.Left Then
                            drawShelf(g, W2, X1, Me.AccessoryShelf1)
                        Else
                            drawShelf(g, X1a, XF, Me.AccessoryShelf1)
                        End If
                    ' Here AccessoryShelf2 is split between the two open outer quarters: the left
                    ' quarter fills first, up to 2 or 3 by height, and the rest go to the right
                    ' quarter. Two_High has no case and so draws no shelves.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_Lateral_Open
                        TripleDrawerCombinations_OpenLateralOpenStorage(g)
                        Select Case BUHeight
                            Case cStorage.BaseUnitHeight.One_High
                                If AccessoryShelf2 <= 2 Then
                                    drawShelf(g, W2, x1q, Me.AccessoryShelf2)
                                Else
                                    drawShelf(g, W2, x1q, 2)
                                    drawShelf(g, X1Q3, XF, Me.AccessoryShelf2 - 2)
                                End If
                            Case cStorage.BaseUnitHeight.One_One_Half_High
                                If AccessoryShelf2 <= 3 Then
                                    drawShelf(g, W2, x1q, Me.AccessoryShelf2)
                                Else
                                    drawShelf(g, W2, x1q, 3)
                                    drawShelf(g, X1Q3, XF, Me.AccessoryShelf2 - 3)
                                End If
                        End Select
                    ' Only the one-and-a-half-high unit draws outer shelves for this
                    ' configuration.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_BoxLateral_Open
                        TripleDrawerCombinations_OpenBoxLateralOpenStorage(g)
                        Select Case BUHeight
                            Case cStorage.BaseUnitHeight.One_One_Half_High
                                If AccessoryShelf2 <= 3 Then
                                    drawShelf(g, W2, x1q, Me.AccessoryShelf2)
                                Else
                                    drawShelf(g, W2, x1q, 3)
                                    drawShelf(g, X1Q3, XF, Me.AccessoryShelf2 - 3)
                                End If
                        End Select
                    ' The door covers the full interior width, and shelves are drawn full width
                    ' behind it.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Single_HingedDoor
                        drawSingleHingedDoor(g)
                        drawShelf(g, W2, XF, Me.AccessoryShelf1)
                    ' AccessoryShelf1 always lands on the half named by OpenLocation and
                    ' AccessoryShelf2 on the other half. For example, Left puts AccessoryShelf1
                    ' between W2 and X1.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Double_HingedDoor_Open
                        DrawDoubleHingedDoor_Open(g)
                        If OpenLocation = cStorage.OpenBoxLocation.Left Then
                            drawShelf(g, W2, X1, Me.AccessoryShelf1)
                            drawShelf(g, X1a, XF, Me.AccessoryShelf2)
                        Else
                            drawShelf(g, X1a, XF, Me.AccessoryShelf1)
                            drawShelf(g, W2, X1, Me.AccessoryShelf2)
                        End If
                    ' All three triple hinged-door layouts share one shelf routine. It puts
                    ' AccessoryShelf2 in the outer quarters and, because of the True argument,
                    ' AccessoryShelf1 in the centre section.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open
                        DrawTripleHingedDoor_OpenDoorOpen(g)
                        DrawShelves_TripleHingedDoor(g, W2, x1q, X1Q3, XF, True)
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor
                        drawTripleHingedDoor_DoorOpenDoor(g)
                        DrawShelves_TripleHingedDoor(g, W2, x1q, X1Q3, XF, True)
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor
                        DrawTripleHingedDoor_DoorDoorDoor(g)
                        DrawShelves_TripleHingedDoor(g, W2, x1q, X1Q3, XF, True)
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor
                        drawSingleHingedDoorOpenStorage(g)
                        drawShelf(g, W2, XF, Me.AccessoryShelf1)
                    ' This uses the same mapping as the double hinged door: the AccessoryShelf1
                    ' half follows OpenLocation and AccessoryShelf2 takes the other half.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open
                        DoubleHingedDoor_OpenStorageUnit_OpenDoor_Open(g)
                        If OpenLocation = cStorage.OpenBoxLocation.Left Then
                            drawShelf(g, W2, X1, Me.AccessoryShelf1)
                            drawShelf(g, X1a, XF, Me.AccessoryShelf2)
                        Else
                            drawShelf(g, W2, X1, Me.AccessoryShelf2)
                            drawShelf(g, X1a, XF, Me.AccessoryShelf1)
                        End If
                    ' The combined drawer and door front is drawn across the full width, and the
                    ' shelves run the full width behind it.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor
                        Single_HingedDoor_DrawerCombination_DrawerHingedDoor(g, CaseLeg)
                        drawShelf(g, W2, XF, Me.AccessoryShelf1)
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open
                        DoubleHingedDoor_DrawerCombination_BoxDoor_Open(g)
                        If OpenLocation = cStorage.OpenBoxLocation.Left Then
                            drawShelf(g, W2, X1, Me.AccessoryShelf1)
                            drawShelf(g, X1a, XF, Me.AccessoryShelf2)
                        Else
                            drawShelf(g, W2, X1, Me.AccessoryShelf2)
                            drawShelf(g, X1a, XF, Me.AccessoryShelf1)
                        End If

                    ' False suppresses the centre shelves, because the centre section here is a
                    ' full-height lateral file. Only the outer door sections receive
                    ' AccessoryShelf2.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor
                        Triple_HingedDoorDrawerCombination_HingedDoorLateralFileHingedDoor(g)
                        DrawShelves_TripleHingedDoor(g, W2, x1q, X1Q3, XF, False)
                    ' The centre holds a drawer above a door, and it still receives
                    ' AccessoryShelf1 shelves. The open outer quarters take AccessoryShelf2.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open
                        Triple_HingedDoorDrawerCombination_Open_boxHingedDoor_Open(g)
                        DrawShelves_TripleHingedDoor(g, W2, x1q, X1Q3, XF, True)
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor
                        Triple_HingedDoorDrawerCombination_HingedDoorBoxHingedDoorHingedDoor(g)
                        DrawShelves_TripleHingedDoor(g, W2, x1q, X1Q3, XF, True)
                    ' As with the lateral file layout, the centre holds drawers, so centre shelves
                    ' are turned off.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor
                        Triple_HingedDoorDrawerCombination_HingedDoor_boxLateral_HingedDoor(g)
                        DrawShelves_TripleHingedDoor(g, W2, x1q, X1Q3, XF, False)
                    ' With the door proud on the left, AccessoryShelf1 goes in the left half. For
                    ' any other Sliding value the two counts swap halves.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Single_SlidingDoor
                        SingleSlidingDoor(g)
                        If Me.Sliding = cStorage.SlidingDoorProud.Left Then
                            drawShelf(g, W2, X1, Me.AccessoryShelf1)
                            drawShelf(g, X1a, XF, Me.AccessoryShelf2)
                        Else
                            drawShelf(g, W2, X1, Me.AccessoryShelf2)
                            drawShelf(g, X1a, XF, Me.AccessoryShelf1)
                        End If
                    ' A centre-proud double sliding door uses the three-section shelf layout. Left
                    ' and Right use the two-half mapping, with AccessoryShelf1 on the proud side.
                    Case DRATAREN.cStorage.BaseUnitConfiguration.Double_SlidingDoor
                        DoubleSlidingDoor(g)
                        If Me.Sliding = cStorage.SlidingDoorProud.Center Then
                            DrawShelves_TripleHingedDoor(g, W2, x1q, X1Q3, XF, True)
                        ElseIf Me.Sliding = cStorage.SlidingDoorProud.Left Then
                            drawShelf(g, W2, X1, Me.AccessoryShelf1)
                            drawShelf(g, X1a, XF, Me.AccessoryShelf2)
                        Else
                            drawShelf(g, W2, X1, Me.AccessoryShelf2)
                            drawShelf(g, X1a, XF, Me.AccessoryShelf1)
                        End If
                End Select
            Else
                ' In the back view the finished-back flag chooses both the panel colour and the
                ' text suffix.
                If Me.HasFinishedBack Then
                    FillPolygonShadow(g, New PointF(0, 0), New PointF(Me.Width - ControlBoard, 0), New PointF(Me.Width - ControlBoard, Me.Height - 10), New PointF(0, Me.Height - 10), StoragePaintComponents.DimGray)
                    ' The line-feed and carriage-return pairs push the suffix down two lines.
                    ' Drawing into the boxSize rectangle wraps the text inside the panel.
                    g.DrawString(mBaseUnit.BaseUnitText(Me.BaseUnitConfigurationType, True, Me.DoorHeight) & "; " & vbLf & vbCr & vbLf & vbCr & "with Back", Me.Font, txtBrush, boxSize)
                Else
                    FillPolygonShadow(g, New PointF(0, 0), New PointF(Me.Width - ControlBoard, 0), New PointF(Me.Width - ControlBoard, Me.Height - 10), New PointF(0, Me.Height - 10), StoragePaintComponents.LightSlateGray)
                    g.DrawString(mBaseUnit.BaseUnitText(Me.BaseUnitConfigurationType, True, Me.DoorHeight) & "; " & vbLf & vbCr & vbLf & vbCr & "w/o Back", Me.Font, txtBrush, boxSize)
                End If
            End If
            ' Both legs are 8 pixels wide and span the 10-pixel strip at the bottom. The right leg
            ' is aligned to the right wall, inside the ControlBoard margin, so it sits under the
            ' body and not under the margin.
            DrawLeg(g, New PointF(2, Me.Height - 10), New PointF(10, Me.Height - 10), New PointF(10, Me.Height - 1), New PointF(2, Me.Height - 1))
            DrawLeg(g, New PointF(Me.Width - 2 - ControlBoard - 8, Me.Height - 10), New PointF(Me.Width - 2 - ControlBoard, Me.Height - 10), New PointF(Me.Width - 2 - ControlBoard, Me.Height - 1), New PointF(Me.Width - 2 - ControlBoard - 8, Me.Height - 1))
            ' These overlays are drawn after the legs so that a selected or hovered unit shows its
            ' marker on top.
            If SelectCase Then OnSelected(g)
            If MouseOnCase Then OnCase(g)
        End If
    End Sub

    ''' <summary>
    ''' Sets the painting styles before any property that triggers a repaint, then sets the starting
    ''' size through the width and height properties.
    ''' </summary>
    Public Sub New()
        ' Este método de llamada es exigido por el Diseñador de componentes.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        Const z_styles As System.Windows.Forms.ControlStyles = ControlStyles.DoubleBuffer Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint
        ' DoubleBuffer with AllPaintingInWmPaint and UserPaint makes OnPaint do all the drawing
        ' off-screen. SupportsTransparentBackColor must be set before BackColor can be
        ' Color.Transparent, or Windows Forms rejects that colour.
        Me.SetStyle(z_styles, True)
        With Me
            .BackColor = Color.Transparent
            .Placed = False
            ' Going through the properties, rather than the fields, also sets the control's Width
            ' and Height from the enum values.
            .BUWidth = DRATAREN.cStorage.StorageWidth.BW_24
            .BUHeight = DRATAREN.cStorage.BaseUnitHeight.One_High
            .AutoSize = False
            .AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowOnly
            .AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        End With
        ' All four stanchion kit slots, indices 0 to 3, start at -1, matching the -1 starting
        ' value of the other index fields.
        For i As Integer = 0 To 3
            StanchionKitsIndex(i) = -1
        Next i

    End Sub
    Public ReadOnly Property ZIP() As Double
        Get
            Dim zipmultTotal As Double
            Return zipmultTotal
        End Get
    End Property

    ''' <summary>
    ''' These index fields start at -1 rather than 0, so a 0 read back means a real position was
    ''' stored.
    ''' </summary>
    Public StorageTopIndex As Integer = -1
    Public hasStanchionKit As Boolean
    Public baseStanchionKitsCount As Integer = 0
    ''' <summary>
    ''' In Visual Basic the bound is the upper index, so this array has four elements, 0 through 3.
    ''' </summary>
    Public StanchionKitsIndex(3) As Integer
    Public TotalHeight As Integer

    Public hasOverhead As Boolean = False
    Public OverheadIndex As Integer = -1

    ''' <summary>
    ''' The back, the first accessory shelf and the second accessory shelf each carry the same set
    ''' of fields: a SIF data structure, two counters, a level array, option text, descriptions and
    ''' a completion flag.
    ''' </summary>
    Public StorageBack_sifData As New PBComm.cSifDataStructure.SIFDataStructure
    Public StorageBack_GTable_Counter As Integer
    Public StorageBack_ON_Counter As Integer
    ''' <summary>
    ''' Arrays declared without bounds stay Nothing until assigned elsewhere, unlike the SIF
    ''' structures, which are created here.
    ''' </summary>
    Public StorageBack_ON_Level() As Integer
    Public StorageBack_Options As String
    Public StorageBack_OptionDescriptions As String
    Public StorageBack_Complete As Boolean

    Public AccessoryShelf1_sifData As New PBComm.cSifDataStructure.SIFDataStructure
    Public AccessoryShelf1_GTable_Counter As Integer
    Public AccessoryShelf1_ON_Counter As Integer
    Public AccessoryShelf1_ON_Level() As Integer
    Public AccessoryShelf1_Options As String
    Public AccessoryShelf1_OptionDescriptions As String
    Public AccessoryShelf1_Complete As Boolean
    Public AccessoryShelf2_sifData As New PBComm.cSifDataStructure.SIFDataStructure
    Public AccessoryShelf2_GTable_Counter As Integer
    Public AccessoryShelf2_ON_Counter As Integer
    Public AccessoryShelf2_ON_Level() As Integer
    Public AccessoryShelf2_Options As String
    Public AccessoryShelf2_OptionDescriptions As String
    Public AccessoryShelf2_Complete As Boolean

    Public attachmentType As AttachmentTypes = 0
    Public PreviousIndex As Integer = -1
    Public NextIndex As Integer = -1
    ''' <summary>
    ''' Starting at None means the front and back views paint nothing until a configuration is
    ''' assigned.
    ''' </summary>
    Private _type As DRATAREN.cStorage.BaseUnitConfiguration = DRATAREN.cStorage.BaseUnitConfiguration.None
    Private _legOption As DRATAREN.cStorage.LegOptons = DRATAREN.cStorage.LegOptons.Straight
    Private _frontOption As DRATAREN.cStorage.MaterialOption = DRATAREN.cStorage.MaterialOption.Steel
    Private _pullOption As DRATAREN.cStorage.PullOtions = DRATAREN.cStorage.PullOtions.Radius
    Private _lockOption As DRATAREN.cStorage.LockOptions = DRATAREN.cStorage.LockOptions.None
    Private _height As DRATAREN.cStorage.BaseUnitHeight = DRATAREN.cStorage.BaseUnitHeight.One_High
    Private _width As DRATAREN.cStorage.StorageWidth = DRATAREN.cStorage.StorageWidth.BW_24
    ''' <summary>
    ''' Assigning _frontOption an initial value does not run the FrontOption setter, so FrontColor
    ''' returns Color.Empty until FrontOption is set explicitly.
    ''' </summary>
    Private _color As Color
    Private _doorHeight As DRATAREN.cStorage.HingedDoorHeight = DRATAREN.cStorage.HingedDoorHeight.H_12
    Private _openBoxLocation As DRATAREN.cStorage.OpenBoxLocation = DRATAREN.cStorage.OpenBoxLocation.NA
    Private _BaseLocation As Integer
    Private _widthType As DRATAREN.cStorage.StorageWidthType = DRATAREN.cStorage.StorageWidthType.SW_Single
    ''' <summary>
    ''' These are pixel heights: a top drawer band is 32 and a lateral drawer is 70. The drawing
    ''' helpers use them to stack fronts from the top or from bottomLine.
    ''' </summary>
    Private drawerHeight As Integer = 32
    Private lateralHeight As Integer = 70
    ''' <summary>
    ''' This is valid only during and after a paint, because OnPaint recomputes it from the current
    ''' Height before calling any helper.
    ''' </summary>
    Private bottomLine As Integer
    Private _backPartnumber As String
    Private _back As DRATAREN.cStorage.MaterialOption = DRATAREN.cStorage.MaterialOption.Steel
    Private _Error As Boolean = False

    Private _Ganging1Visible As Boolean
    Private _Ganging2Visible As Boolean
    ''' <summary>
    ''' This defaults to True, so the back view says "with Back" unless the flag is cleared.
    ''' </summary>
    Private _HasFinishedBack As Boolean = True
    Private _hasStorageTop As Boolean = True
    Private _doorOption As DoorOptions
    Private _AccessoryShelf1 As Integer
    Private _AccessoryShelf2 As Integer
    Private _AccessoryShelfPartNumber1 As String
    Private _AccessoryShelfPartNumber2 As String
    ''' <summary>
    ''' This is the y coordinate for labels along the top of each section.
    ''' </summary>
    Private lblY_Pos As Integer = 7
    Private Quarter As Integer

    Public Property AccessoryShelfPartNumber1() As String
        Get
            Return _AccessoryShelfPartNumber1
        End Get
        Set(ByVal value As String)
            _AccessoryShelfPartNumber1 = value
        End Set
    End Property
    Public Property AccessoryShelfPartNumber2() As String
        Get
            Return _AccessoryShelfPartNumber2
        End Get
        Set(ByVal value As String)
            _AccessoryShelfPartNumber2 = value
        End Set
    End Property
    ''' <summary>
    ''' This is the number of shelf lines to draw. OnPaint decides which section or sections receive
    ''' them, and a value of 0 or less draws none, because drawShelf checks for a positive count.
    ''' </summary>
    Public Property AccessoryShelf1() As Integer
        Get
            Return _AccessoryShelf1
        End Get
        Set(ByVal value As Integer)
            _AccessoryShelf1 = value
        End Set
    End Property
    ''' <summary>
    ''' In the triple layouts this count fills the outer sections. In the two-half layouts it fills
    ''' the half opposite the AccessoryShelf1 half.
    ''' </summary>
    Public Property AccessoryShelf2() As Integer
        Get
            Return _AccessoryShelf2
        End Get
        Set(ByVal value As Integer)
            _AccessoryShelf2 = value
        End Set
    End Property
    Public Property DoorOption() As DoorOptions
        Get
            Return _doorOption
        End Get
        Set(ByVal value As DoorOptions)
            _doorOption = value
        End Set
    End Property
    Public Property hasStorageTop() As Boolean
        Get
            Return _hasStorageTop
        End Get
        Set(ByVal value As Boolean)
            _hasStorageTop = value
        End Set
    End Property
    Public Property HasFinishedBack() As Boolean
        Get
            Return _HasFinishedBack
        End Get
        Set(ByVal value As Boolean)
            _HasFinishedBack = value
        End Set
    End Property
    ''' <summary>
    ''' The setter mirrors the flag onto the picGanging2 picture, so the picture's visibility always
    ''' tracks the stored value.
    ''' </summary>
    Public Property Ganging2Visible() As Boolean
        Get
            Return _Ganging2Visible
        End Get
        Set(ByVal value As Boolean)
            _Ganging2Visible = value
            picGanging2.Visible = value
        End Set
    End Property
    ''' <summary>
    ''' This works the same way as Ganging2Visible, but for picGanging1.
    ''' </summary>
    Public Property Ganging1Visible() As Boolean
        Get
            Return _Ganging1Visible

        End Get
        Set(ByVal value As Boolean)
            _Ganging1Visible = value
            picGanging1.Visible = value
        End Set
    End Property
    ''' <summary>
    ''' Raising the error shows the error picture and hides both ganging pictures through their
    ''' properties. Clearing it hides only the error picture and leaves the ganging pictures hidden.
    ''' </summary>
    Public Property PlanningError() As Boolean
        Get
            Return _Error
        End Get
        Set(ByVal value As Boolean)
            _Error = value
            If _Error Then
                picError.Visible = True
                Ganging1Visible = False
                Ganging2Visible = False
            Else
                picError.Visible = False
            End If
        End Set
    End Property
    Public Property FinishedBack() As DRATAREN.cStorage.MaterialOption
        Get
            Return _back
        End Get
        Set(ByVal value As DRATAREN.cStorage.MaterialOption)
            _back = value
        End Set
    End Property
    ''' <summary>
    ''' The text comes from mBaseUnit's conversion of the current BUWidth and is computed on each
    ''' read.
    ''' </summary>
    Public ReadOnly Property StrBUWidth() As String
        Get
            Dim str As String
            str = mBaseUnit.ConvertStorageWidth_BW_str(Me.BUWidth)
            Return str
        End Get
    End Property
    Public Property DoorHeight() As DRATAREN.cStorage.HingedDoorHeight
        Get
            Return _doorHeight
        End Get
        Set(ByVal value As DRATAREN.cStorage.HingedDoorHeight)
            _doorHeight = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    Public Property WidthType() As DRATAREN.cStorage.StorageWidthType
        Get
            Return _widthType
        End Get
        Set(ByVal value As DRATAREN.cStorage.StorageWidthType)
            _widthType = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    Public Property BaseLocation() As Integer
        Get
            Return _BaseLocation
        End Get
        Set(ByVal value As Integer)
            _BaseLocation = value
        End Set
    End Property
    ''' <summary>
    ''' This defaults to NA. The front-view code tests only for Left, so NA draws the layouts in
    ''' their right-open form.
    ''' </summary>
    Public Property OpenLocation() As DRATAREN.cStorage.OpenBoxLocation
        Get
            Return _openBoxLocation
        End Get
        Set(ByVal value As DRATAREN.cStorage.OpenBoxLocation)
            _openBoxLocation = value
        End Set
    End Property
    ''' <summary>
    ''' The enum value is used directly as the control's pixel width, so changing the width resizes
    ''' the control. Invalidate queues a repaint that recomputes Quarter.
    ''' </summary>
    Public Property BUWidth() As DRATAREN.cStorage.StorageWidth
        Get
            Return _width
        End Get
        Set(ByVal value As DRATAREN.cStorage.StorageWidth)
            _width = value
            Me.Width = value
            Me.Invalidate()
        End Set
    End Property
    Public Property FinishedBackPartNumber() As String
        Get
            Return _backPartnumber
        End Get
        Set(ByVal value As String)
            _backPartnumber = value
        End Set
    End Property
    ''' <summary>
    ''' The front and back views size the control to the enum value plus 10 pixels for the leg
    ''' strip. The top view uses a fixed 45 pixels and leaves ActuallyHeight untouched.
    ''' </summary>
    Public Property BUHeight() As DRATAREN.cStorage.BaseUnitHeight
        Get
            Return _height
        End Get
        Set(ByVal value As DRATAREN.cStorage.BaseUnitHeight)
            _height = value
            If Me.TopView Then
                Me.Height = 45
            Else
                ' For example, an enum value of 150 gives a control 160 high, so OnPaint's
                ' bottomLine is 148 and the drawing height H used for shelves is 150.
                Me.Height = CInt(value) + 10
                Me.ActuallyHeight = mBaseUnit.ConvertBaseunitHeight_BH_str(_height)
            End If
            Me.Invalidate()
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    Public Property LockOption() As DRATAREN.cStorage.LockOptions
        Get
            Return _lockOption
        End Get
        Set(ByVal value As DRATAREN.cStorage.LockOptions)
            _lockOption = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    Public Property PullOption() As DRATAREN.cStorage.PullOtions

        Get
            Return _pullOption
        End Get
        Set(ByVal value As DRATAREN.cStorage.PullOtions)
            _pullOption = value
        End Set
    End Property
    ''' <summary>
    ''' Setting the material also picks the matching colour from PBComm.cColorACAD. A value outside
    ''' the three listed cases leaves the previous colour in place.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property FrontOption() As DRATAREN.cStorage.MaterialOption
        Get
            Return _frontOption
        End Get
        Set(ByVal value As DRATAREN.cStorage.MaterialOption)
            _frontOption = value
            Dim col As New PBComm.cColorACAD
            Select Case value
                Case cStorage.MaterialOption.Laminate
                    _color = col.colorLaminate

                Case cStorage.MaterialOption.Wood
                    _color = col.colorWood
                Case cStorage.MaterialOption.Steel
                    _color = col.colorSteel
            End Select
        End Set
    End Property
    ''' <summary>
    ''' This returns the colour chosen in the FrontOption setter, or Color.Empty if that setter has
    ''' never run.
    ''' </summary>
    Public ReadOnly Property FrontColor() As Color
        Get
            Return _color
        End Get
    End Property
    <System.ComponentModel.Browsable(False)> _
    Public Property LegOption() As DRATAREN.cStorage.LegOptons
        Get
            Return _legOption
        End Get
        Set(ByVal value As DRATAREN.cStorage.LegOptons)
            _legOption = value
        End Set
    End Property
    ''' <summary>
    ''' Storing a configuration also fixes the attachment type and the pull option for that group of
    ''' layouts. Refresh then repaints immediately.
    ''' </summary>
    Public Property BaseUnitConfigurationType() As DRATAREN.cStorage.BaseUnitConfiguration
        Get
            Return _type
        End Get
        Set(ByVal value As DRATAREN.cStorage.BaseUnitConfiguration)
            _type = value
            Select Case _type
                Case cStorage.BaseUnitConfiguration.Single_Open, cStorage.BaseUnitConfiguration.Double_Open
                    attachmentType = AttachmentTypes.B
                    Me.PullOption = cStorage.PullOtions.None
                ' Both sliding-door configurations force a proud side, replacing NA with Left, so
                ' the sliding-door drawing always has a side to work from.
                Case cStorage.BaseUnitConfiguration.Single_SlidingDoor
                    attachmentType = AttachmentTypes.B
                    Me.PullOption = cStorage.PullOtions.None
                    If Sliding = cStorage.SlidingDoorProud.NA Then Sliding = cStorage.SlidingDoorProud.Left
                Case cStorage.BaseUnitConfiguration.Double_SlidingDoor
                    attachmentType = AttachmentTypes.B
                    Me.PullOption = cStorage.PullOtions.None
                    If Sliding = cStorage.SlidingDoorProud.NA Then Sliding = cStorage.SlidingDoorProud.Left
                ' The open, door and sliding layouts have no drawer pulls. They get attachment B
                ' and PullOptions.None.
                Case cStorage.BaseUnitConfiguration.Double_HingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoor_Open_HingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_Open_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoor_HingedDoor_HingedDoor_HingedDoor, cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor, cStorage.BaseUnitConfiguration.Double_HingedDoorOpenStorage_OpenHingedDoor_Open, cStorage.BaseUnitConfiguration.Single_HingedDoor, cStorage.BaseUnitConfiguration.Single_HingedDoorOpenStorage_OpenHingedDoor
                    attachmentType = AttachmentTypes.B
                    Me.PullOption = cStorage.PullOtions.None
                ' Every layout that contains a drawer or lateral drawer gets attachment A and a
                ' J_Pull. A configuration matching none of the cases keeps its earlier
                ' attachmentType and PullOption.
                Case cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_BoxOpen_Open, cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenLateral_Open, cStorage.BaseUnitConfiguration.Double_OpenStoragewithdrawer_OpenBoxLateral_Open, cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_BoxOpen, cStorage.BaseUnitConfiguration.Single_OpenStorageWithdrawer_OpenLateral, cStorage.BaseUnitConfiguration.Single_OpenStoragewithdrawer_OpenBoxLateral
                    attachmentType = AttachmentTypes.A
                    Me.PullOption = cStorage.PullOtions.J_Pull
                Case cStorage.BaseUnitConfiguration.Double_DrawerCombinations_BoxLateral_Open, cStorage.BaseUnitConfiguration.Double_DrawerCombinations_LateralLateral_Open, cStorage.BaseUnitConfiguration.Double_DrawerCombinations_Open_Lateral, cStorage.BaseUnitConfiguration.Single_DrawerCombinations_BoxLateral, cStorage.BaseUnitConfiguration.Single_DrawerCombinations_Lateral, cStorage.BaseUnitConfiguration.Single_DrawerCombinations_LateralLateral
                    attachmentType = AttachmentTypes.A
                    Me.PullOption = cStorage.PullOtions.J_Pull
                Case cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_Lateral_Open, cStorage.BaseUnitConfiguration.Triple_DrawerCombinations_Open_BoxLateral_Open
                    attachmentType = AttachmentTypes.A
                    Me.PullOption = cStorage.PullOtions.J_Pull
                Case cStorage.BaseUnitConfiguration.Single_HingedDoorDrawerCombination_DrawerHingedDoor, cStorage.BaseUnitConfiguration.Double_HingedDoorDrawerCombination_BoxHingedDoor_Open, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxHingedDoor_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_BoxLateral_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_HingedDoor_LateralFile_HingedDoor, cStorage.BaseUnitConfiguration.Triple_HingedDoorDrawerCombination_Open_BoxHingedDoor_Open
                    attachmentType = AttachmentTypes.A
                    Me.PullOption = cStorage.PullOtions.J_Pull
            End Select
            ' Refresh repaints at once, unlike the Invalidate used by the width and height
            ' setters, so the new layout appears without waiting for the message loop.
            Me.Refresh()
        End Set
    End Property
   
    ''' <summary>
    ''' Draws a 6-inch drawer band across the top of the interior, with the "Open" label just below
    ''' it. The local drawerHeight copies the 32-pixel field.
    ''' </summary>
    Private Sub DrawSingleBoxOpen(ByVal g As Graphics, ByVal x As Integer, ByVal W As Integer)
        Dim drawerHeight As Integer = Me.drawerHeight
        Dim rect As Rectangle
        rect = New Rectangle(x, 3, W - 4 - 1, drawerHeight)
        ' The gradient start colour marks the component kind consistently across these helpers:
        ' (0,64,64) for drawers, (64,64,0) for lateral drawers, and (74,37,0) for hinged and
        ' sliding doors. Each one fades to light grey horizontally.
        Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(0, 64, 64), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
        DrawRectangleShadow(g, rect, Me.myLinearBrush)
        ' This line one pixel below the drawer's top edge stands for the drawer's top lip.
        g.DrawLine(Pens.Black, x, 4, W - 2 - 1, 4)
        g.DrawString("6'' Drawer", Me.Font, txtBrush, New Point(7, lblY_Pos))
        g.DrawString("Open", Me.Font, txtBrush, New Point(7, 2 + drawerHeight + 5))
        ' The lock is centred horizontally and sits just above bottomLine.
        Me.DrawLocker(g, Me.Width / 2 - 5, bottomLine - 2, LockOption)
    End Sub
    ''' <summary>
    ''' Draws the centre divider and the left open depth first. It then puts the drawer in the half
    ''' that OpenLocation does not name, so Left open means the drawer is on the right.
    ''' </summary>
    Private Sub DrawDoubleBoxOpen(ByVal g As Graphics)
        Dim draw As Rectangle
        With Me
            DrawDoubleOpen(g)
            ' med is the left edge of the right half. For example, a Width of 124 gives med = 63
            ' and a drawer width of med - 4 = 59.
            Dim med As Integer = Me.Width / 2 + 1
            Dim drawerHeight As Integer = Me.drawerHeight
            If OpenLocation = cStorage.OpenBoxLocation.Left Then
                draw = New Rectangle(med, 3, med - 4, drawerHeight)
                Me.myLinearBrush = New LinearGradientBrush(draw, Color.FromArgb(0, 64, 64), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, draw, Me.myLinearBrush)
                g.DrawLine(Pens.Black, med, 4, Me.Width - 2, 4)
                g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
                g.DrawString("6'' Drawer", Me.Font, txtBrush, New Point(med + 5, lblY_Pos))
                g.DrawString("Open", Me.Font, txtBrush, New Point(med + 5, 2 + drawerHeight + 5))
                ' The lock is centred on the right half, at three quarters of the width.
                Me.DrawLocker(g, (Me.Width / 4) * 3 - 5, bottomLine - 2, LockOption)
            Else
                draw = New Rectangle(2, 3, (Me.Width - 4) / 2, drawerHeight)
                Me.myLinearBrush = New LinearGradientBrush(draw, Color.FromArgb(0, 64, 64), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, draw, Me.myLinearBrush)
                g.DrawLine(Pens.Black, 2, 4, med, 4)
                g.DrawString("Open", Me.Font, txtBrush, New Point(med + 5, lblY_Pos))
                g.DrawString("6'' Drawer", Me.Font, txtBrush, New Point(7, lblY_Pos))
                g.DrawString("Open", Me.Font, txtBrush, New Point(7, 2 + drawerHeight + 5))
                ' In the right-open form the drawer and lock move to the left half, with the lock
                ' centred at one quarter of the width.
                Me.DrawLocker(g, (Me.Width / 4) - 5, bottomLine - 2, LockOption)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Places a 70-pixel lateral drawer on the interior floor with open space above it. Two lines
    ''' near the drawer's top edge form its lip.
    ''' </summary>
    Private Sub DrawSingleOpenLateral(ByVal g As Graphics, ByVal X As Integer)
        With Me
            Dim rect As Rectangle
            Dim W As Integer = .Width - 4
            rect = New Rectangle(X, Me.bottomLine - Me.lateralHeight - 1, W - 1, Me.lateralHeight)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawLine(Pens.Black, X, Me.bottomLine - Me.lateralHeight + 1, .Width - 2 - 1, Me.bottomLine - Me.lateralHeight + 1)
            g.DrawLine(Pens.Black, X, Me.bottomLine - Me.lateralHeight + 3, .Width - 2 - 1, Me.bottomLine - Me.lateralHeight + 3)
            ' This 20-pixel-deep quadrilateral sits just above the drawer top. It shows the open
            ' space's floor in perspective and narrows toward the right wall.
            .FillPolygonShadow(g, New PointF(X, Me.bottomLine - Me.lateralHeight - 20), New PointF(X, Me.bottomLine - Me.lateralHeight), New PointF(.Width - 2, Me.bottomLine - Me.lateralHeight), New PointF(.Width - 20 - 2, Me.bottomLine - Me.lateralHeight - 20), StoragePaintComponents.Open)
            g.DrawString("Open", Me.Font, txtBrush, New Point(X + 5, lblY_Pos))
            g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(X + 5, Me.bottomLine - Me.lateralHeight + 5))
            ' The lock's y value here is lateralHeight, not a coordinate relative to bottomLine.
            DrawLocker(g, .Width / 2 - 5, Me.lateralHeight, LockOption)

        End With
    End Sub
    ''' <summary>
    ''' Draws the open-half divider first, then puts the lateral drawer in the half that
    ''' OpenLocation does not name, along with the perspective floor above it.
    ''' </summary>
    Private Sub DrawDoubleLateralOpen(ByVal g As Graphics)
        With Me
            DrawDoubleOpen(g)
            Dim med As Integer = .Width / 2
            ' In the Left case the drawer rectangle starts at med, so a Width of 124 puts it from
            ' x = 62 to 120.
            If OpenLocation = cStorage.OpenBoxLocation.Left Then
                Dim rect As Rectangle
                rect = New Rectangle(med, Me.bottomLine - Me.lateralHeight, med - 4, Me.lateralHeight)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(Pens.Black, med, Me.bottomLine - Me.lateralHeight + 1, .Width - 2 - 1, Me.bottomLine - Me.lateralHeight + 1)
                g.DrawLine(Pens.Black, med, Me.bottomLine - Me.lateralHeight + 3, .Width - 2 - 1, Me.bottomLine - Me.lateralHeight + 3)
                .FillPolygonShadow(g, New PointF(med + 1, Me.bottomLine - Me.lateralHeight - 20), New PointF(med + 1, Me.bottomLine - Me.lateralHeight), New PointF(.Width - 2, Me.bottomLine - Me.lateralHeight), New PointF(.Width - 20 - 2, Me.bottomLine - Me.lateralHeight - 20), StoragePaintComponents.Open)

                g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
                g.DrawString("Open", Me.Font, txtBrush, New Point(CInt(Me.Width / 2) + 5, lblY_Pos))
                g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(med + 5, Me.bottomLine - Me.lateralHeight + 5))
                DrawLocker(g, (.Width / 4) * 3 - 5, Me.lateralHeight, LockOption)
            Else
                Dim rect As Rectangle
                rect = New Rectangle(3, Me.bottomLine - Me.lateralHeight, (Me.Width - 4) / 2, Me.lateralHeight)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(Pens.Black, 2, Me.bottomLine - Me.lateralHeight + 1, med, Me.bottomLine - Me.lateralHeight + 1)
                g.DrawLine(Pens.Black, 2, Me.bottomLine - Me.lateralHeight + 3, med, Me.bottomLine - Me.lateralHeight + 3)
                .FillPolygonShadow(g, New PointF(2, Me.bottomLine - Me.lateralHeight - 20), New PointF(2, Me.bottomLine - Me.lateralHeight), New PointF(med, Me.bottomLine - Me.lateralHeight), New PointF(med - 20, Me.bottomLine - Me.lateralHeight - 20), StoragePaintComponents.Open)
                g.DrawString("Open", Me.Font, txtBrush, New Point(med + 5, lblY_Pos))
                g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
                g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(7, Me.bottomLine - Me.lateralHeight + 5))
                DrawLocker(g, (.Width / 4) - 5, Me.lateralHeight, LockOption)
            End If

        End With
    End Sub
    ''' <summary>
    ''' Stacks a lateral drawer on the floor and a 6-inch drawer directly above it. The perspective
    ''' open floor goes above the top drawer.
    ''' </summary>
    Private Sub DrawSingleOpenBoxLateral(ByVal g As Graphics, ByVal x As Integer)
        With Me
            Dim temp_Rect As Rectangle
            Dim W As Integer = .Width - 4
            temp_Rect = New Rectangle(x, Me.bottomLine - Me.lateralHeight - 1, W - 1, Me.lateralHeight)
            myLinearBrush = New LinearGradientBrush(temp_Rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, temp_Rect, myLinearBrush)
            g.DrawLine(Pens.Black, x, Me.bottomLine - Me.lateralHeight + 1, .Width - 2 - 1, Me.bottomLine - Me.lateralHeight + 1)
            g.DrawLine(Pens.Black, x, Me.bottomLine - Me.lateralHeight + 3, .Width - 2 - 1, Me.bottomLine - Me.lateralHeight + 3)
            ' The depth polygon is lifted by both drawerHeight and lateralHeight, so it sits above
            ' the stacked pair rather than above the lateral alone.
            .FillPolygonShadow(g, New PointF(x, Me.bottomLine - Me.drawerHeight - Me.lateralHeight - 20), New PointF(x, Me.bottomLine - Me.drawerHeight - Me.lateralHeight), New PointF(.Width - 2, Me.bottomLine - Me.lateralHeight - Me.drawerHeight), New PointF(.Width - 20 - 2, Me.bottomLine - Me.drawerHeight - Me.lateralHeight - 20), StoragePaintComponents.Open) 'Open
            ' The drawer rectangle's top is bottomLine - lateralHeight - drawerHeight, which
            ' places it flush on top of the lateral.
            temp_Rect = New Rectangle(x, Me.bottomLine - Me.lateralHeight - drawerHeight, W - 1, Me.drawerHeight)
            Me.myLinearBrush = New LinearGradientBrush(temp_Rect, Color.FromArgb(0, 64, 64), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, temp_Rect, Me.myLinearBrush)
            g.DrawLine(Pens.Black, x, Me.bottomLine - Me.lateralHeight - drawerHeight, .Width - 2 - 1, Me.bottomLine - Me.lateralHeight - drawerHeight)
            g.DrawLine(Pens.Black, x, Me.bottomLine - Me.lateralHeight - drawerHeight + 2, .Width - 2 - 1, Me.bottomLine - Me.lateralHeight - drawerHeight + 2)
            g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
            g.DrawString("6'' Drawer", Me.Font, txtBrush, New Point(7, Me.bottomLine - Me.lateralHeight - drawerHeight + 5))
            g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(7, Me.bottomLine - Me.lateralHeight + 5))
            DrawLocker(g, (.Width / 2) - 5, Me.lateralHeight, LockOption)

        End With
    End Sub
    ''' <summary>
    ''' This is the double-width version of the box-over-lateral stack, placed in the half not named
    ''' by OpenLocation. The other half is left open, with the divider from DrawDoubleOpen.
    ''' </summary>
    Private Sub drawDoubleOpenBoxLateral(ByVal g As Graphics)
        With Me
            Dim med As Integer = .Width / 2
            DrawDoubleOpen(g)
            If OpenLocation = cStorage.OpenBoxLocation.Left Then
                Dim rect As Rectangle
                ' The lateral rectangle starts 2 pixels right of the centre and is 6 pixels
                ' narrower than half the width, which keeps it clear of the divider and the right
                ' wall.
                rect = New Rectangle(.Width / 2 + 2, Me.bottomLine - Me.lateralHeight, (.Width / 2) - 6, Me.lateralHeight)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(Pens.Black, .Width / 2.0F + 3, Me.bottomLine - Me.lateralHeight + 1, .Width - 2 - 1, Me.bottomLine - Me.lateralHeight + 1)
                g.DrawLine(Pens.Black, .Width / 2.0F + 3, Me.bottomLine - Me.lateralHeight + 3, .Width - 2 - 1, Me.bottomLine - Me.lateralHeight + 3)
                rect = New Rectangle(.Width / 2 + 2, Me.bottomLine - Me.lateralHeight - drawerHeight, (.Width / 2) - 6, Me.drawerHeight)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(0, 64, 64), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(Pens.Black, .Width / 2.0F + 3, Me.bottomLine - Me.lateralHeight - drawerHeight, .Width - 2 - 1, Me.bottomLine - Me.lateralHeight - drawerHeight)
                g.DrawLine(Pens.Black, .Width / 2.0F + 3, Me.bottomLine - Me.lateralHeight - drawerHeight + 2, .Width - 2 - 1, Me.bottomLine - Me.lateralHeight - drawerHeight + 2)
                .FillPolygonShadow(g, New PointF(med + 1, Me.bottomLine - Me.drawerHeight - Me.lateralHeight - 20), New PointF(med + 1, Me.bottomLine - Me.drawerHeight - Me.lateralHeight), New PointF(.Width - 2, Me.bottomLine - Me.lateralHeight - Me.drawerHeight), New PointF(.Width - 20 - 2, Me.bottomLine - Me.drawerHeight - Me.lateralHeight - 20), StoragePaintComponents.Open) 'Open
                g.DrawString("Open", Me.Font, txtBrush, New Point(.Width / 2 + 5, lblY_Pos))
                g.DrawString("6'' Drawer", Me.Font, txtBrush, New Point(.Width / 2 + 5, Me.bottomLine - Me.lateralHeight - drawerHeight + 5))
                g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(.Width / 2 + 5, Me.bottomLine - Me.lateralHeight + 5))
                g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
                DrawLocker(g, (.Width / 4) * 3 - 5, Me.lateralHeight, LockOption)
            Else
                Dim temp_Rect As Rectangle
                temp_Rect = New Rectangle(2, Me.bottomLine - Me.lateralHeight, (Me.Width / 2 - 2), Me.lateralHeight)
                Me.myLinearBrush = New LinearGradientBrush(temp_Rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, temp_Rect, Me.myLinearBrush)
                g.DrawLine(Pens.Black, New PointF(2, Me.bottomLine - Me.lateralHeight), New PointF(.Width / 2, Me.bottomLine - Me.lateralHeight))
                g.DrawLine(Pens.Black, New PointF(2, Me.bottomLine - Me.lateralHeight + 2), New PointF(.Width / 2, Me.bottomLine - Me.lateralHeight + 2))
                temp_Rect = New Rectangle(2, Me.bottomLine - Me.lateralHeight - drawerHeight, (Me.Width / 2 - 2), Me.drawerHeight)
                Me.myLinearBrush = New LinearGradientBrush(temp_Rect, Color.FromArgb(0, 64, 64), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, temp_Rect, Me.myLinearBrush)
                g.DrawLine(Pens.Black, New PointF(2, Me.bottomLine - Me.lateralHeight - drawerHeight), New PointF(.Width / 2, Me.bottomLine - Me.lateralHeight - drawerHeight))
                g.DrawLine(Pens.Black, New PointF(2, Me.bottomLine - Me.lateralHeight - drawerHeight + 2), New PointF(.Width / 2, Me.bottomLine - Me.lateralHeight - drawerHeight + 2))
                .FillPolygonShadow(g, New PointF(2, Me.bottomLine - Me.lateralHeight - drawerHeight - 20), New PointF(2, Me.bottomLine - Me.lateralHeight - drawerHeight), New PointF(med, Me.bottomLine - Me.lateralHeight - Me.drawerHeight), New PointF(med - 20, Me.bottomLine - Me.drawerHeight - Me.lateralHeight - 20), StoragePaintComponents.Open) 'Open
                g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
                g.DrawString("6'' Drawer", Me.Font, txtBrush, New Point(7, Me.bottomLine - Me.lateralHeight - drawerHeight + 5))
                g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(7, Me.bottomLine - Me.lateralHeight + 5))
                ' The "Open" label for the right half in this branch is drawn at y = 5, not at
                ' lblY_Pos.
                g.DrawString("Open", Me.Font, txtBrush, New Point(med + 5, 5))
                DrawLocker(g, (.Width / 4) - 1, Me.lateralHeight, LockOption)
            End If
        End With

    End Sub
    ''' <summary>
    ''' A single lateral drawer fills the whole interior height. Height - 15 runs from y = 3 down to
    ''' 3 pixels above bottomLine.
    ''' </summary>
    Private Sub drawSingleLateral(ByVal g As Graphics)
        With Me
            Dim rect As Rectangle
            Dim W As Integer = .Width - 6
            rect = New Rectangle(3, 3, W, .Height - 10 - 2 - 2 - 1)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawString("12'' Lateral", Me.Font, txtBrush, New Point(7, lblY_Pos))
            DrawLocker(g, (.Width / 2) - 4 - 2, Me.bottomLine, LockOption)
        End With
    End Sub
    ''' <summary>
    ''' Two lateral drawers share one gradient rectangle. A double line at half height minus 10
    ''' divides them, and each drawer gets its own lock and label.
    ''' </summary>
    Private Sub DrawSingleLateralLateral(ByVal g As Graphics)
        With Me
            Dim rect As Rectangle
            Dim W As Integer = .Width - 6
            rect = New Rectangle(3, 3, W, .Height - 10 - 2 - 2 - 1)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawLine(Pens.Black, 2, 4, .Width - 2 - 1, 4)
            ' The divider is 10 pixels above half of the control's height. That offset makes up
            ' for the 10-pixel leg strip at the bottom.
            g.DrawLine(Pens.Black, 2, .Height / 2.0F - 10, .Width - 2 - 1, .Height / 2.0F - 10)
            g.DrawLine(Pens.Black, 2, .Height / 2.0F - 10 - 2, .Width - 2 - 1, .Height / 2.0F - 10 - 2)
            ' The upper drawer's lock sits on the divider line and the lower drawer's lock sits
            ' just above bottomLine.
            DrawLocker(g, (.Width / 2) - 4 - 2, (.Height / 2) - 10, LockOption)
            g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(7, lblY_Pos))
            g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(7, 2 + CInt(.Height / 2) + 5))
            DrawLocker(g, (.Width / 2) - 4 - 2, bottomLine - 2, LockOption)
        End With
    End Sub
    ''' <summary>
    ''' Draws two stacked laterals in the half not named by OpenLocation, with their split at half
    ''' height minus 10. The other half is open.
    ''' </summary>
    Private Sub DoubledrawerCombinationsLateralLateral_Open(ByVal g As Graphics)
        With Me
            DrawDoubleOpen(g)
            If OpenLocation = cStorage.OpenBoxLocation.Left Then
                Dim rect As Rectangle
                rect = New Rectangle(.Width / 2 + 1, 3, .Width / 2 - 4, bottomLine - 2 - 1)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(Pens.Black, .Width / 2.0F + 2, 4, .Width - 2 - 1, 4)
                g.DrawLine(Pens.Black, .Width / 2.0F + 2, Me.Height / 2.0F - 10, .Width - 2 - 1, Me.Height / 2.0F - 10)
                g.DrawLine(Pens.Black, .Width / 2.0F + 2, Me.Height / 2.0F - 10 + 2, .Width - 2 - 1, Me.Height / 2.0F - 10 + 2)
                g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
                g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(CInt(.Width / 2) + 5, 7))
                g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(CInt(.Width / 2) + 5, Me.Height / 2))
                ' The first lock goes halfway down the interior and the second just above
                ' bottomLine, both centred on the drawer half.
                DrawLocker(g, (.Width / 4) * 3 - 5, (bottomLine - 2) / 2, LockOption)
                DrawLocker(g, (.Width / 4) * 3 - 5, bottomLine - 2, LockOption)
            Else
                Dim rect As Rectangle
                rect = New Rectangle(2, 3, (.Width - 4) / 2, bottomLine - 2 - 1)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(Pens.Black, 2, 4, .Width / 2.0F, 4)
                g.DrawLine(Pens.Black, 2, .Height / 2.0F - 10, .Width / 2.0F, .Height / 2.0F - 10)
                g.DrawLine(Pens.Black, 2, .Height / 2.0F - 10 + 2, .Width / 2.0F, .Height / 2.0F - 10 + 2)
                g.DrawString("Open", Me.Font, txtBrush, New Point(CInt(.Width / 2) + 5, lblY_Pos))
                g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(7, lblY_Pos))
                g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(7, .Height / 2))
                DrawLocker(g, (.Width / 4) - 5, (bottomLine - 2) / 2, LockOption)
                DrawLocker(g, (.Width / 4) - 5, bottomLine - 2, LockOption)
            End If

        End With
    End Sub
    ''' <summary>
    ''' Draws a 6-inch drawer at the top and a lateral filling the rest of the height in the
    ''' non-open half. The lateral starts at 2 + drawerHeight.
    ''' </summary>
    Private Sub DoubledrawerCombinationsBoxLateral_Open(ByVal g As Graphics)
        With Me
            DrawDoubleOpen(g)
            If OpenLocation = cStorage.OpenBoxLocation.Left Then
                Dim rect As Rectangle
                rect = New Rectangle(.Width / 2 + 1, 3, .Width / 2 - 4, drawerHeight)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(0, 64, 64), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(Pens.Black, New PointF(.Width / 2, 4), New PointF(.Width - 2, 4))
                ' The lateral's height, bottomLine - drawerHeight - 2, makes it end exactly at
                ' bottomLine. For example, bottomLine 148 gives 114 pixels starting at y = 34.
                rect = New Rectangle(.Width / 2 + 1, 2 + drawerHeight, .Width / 2 - 4, bottomLine - drawerHeight - 2)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(Pens.Black, New PointF(.Width / 2 + 1, 2 + drawerHeight), New PointF(.Width - 2 - 1, 2 + drawerHeight))
                g.DrawLine(Pens.Black, New PointF(.Width / 2 + 1, 2 + drawerHeight + 2), New PointF(.Width - 2 - 1, 2 + drawerHeight + 2))
                g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
                g.DrawString("6'' Drawer", Me.Font, txtBrush, New Point(CInt(.Width / 2) + 5, lblY_Pos))
                g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(CInt(.Width / 2) + 5, 2 + drawerHeight + 5))
                ' One lock sits at the top of the lateral, which is also the bottom of the drawer,
                ' centred on the drawer half.
                DrawLocker(g, .Width / 4 * 3 - 2, bottomLine - drawerHeight - 2, LockOption)
            Else
                Dim rect As Rectangle
                rect = New Rectangle(2, 3, (.Width - 4) / 2, drawerHeight)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(0, 64, 64), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(Pens.Black, 2, 4, (.Width - 2) / 2.0F, 4)
                rect = New Rectangle(2, 2 + drawerHeight, (.Width - 4) / 2, bottomLine - drawerHeight - 2)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(Pens.Black, 2, 2 + drawerHeight, (.Width - 2) / 2.0F, 2 + drawerHeight)
                g.DrawLine(Pens.Black, 2, 2 + drawerHeight + 2, (.Width - 2) / 2.0F, 2 + drawerHeight + 2)
                g.DrawString("Open", Me.Font, txtBrush, New Point(CInt(.Width / 2) + 5, lblY_Pos))
                g.DrawString("6'' Drawer", Me.Font, txtBrush, New Point(7, lblY_Pos))
                g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(7, 2 + drawerHeight + 5))
                DrawLocker(g, .Width / 4 - 2, bottomLine - drawerHeight - 2, LockOption)
            End If
        End With
    End Sub
    ''' <summary>
    ''' The single-width version: a 6-inch drawer at the top and a lateral below it reaching
    ''' bottomLine, both 6 pixels narrower than the control.
    ''' </summary>
    Private Sub DrawSingleBoxLateral(ByVal g As Graphics)
        With Me
            Dim W As Integer = .Width - 6
            Dim rect As New Rectangle(3, 3, W, drawerHeight)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(0, 64, 64), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawLine(Pens.Black, 2, 4, .Width - 2 - 1, 4)
            rect = New Rectangle(3, 2 + drawerHeight, W, bottomLine - drawerHeight - 2)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawLine(Pens.Black, 2, 2 + drawerHeight, .Width - 2 - 1, 2 + drawerHeight)
            g.DrawLine(Pens.Black, 2, 2 + drawerHeight + 2, .Width - 2 - 1, 2 + drawerHeight + 2)
            g.DrawString("6'' Drawer", Me.Font, txtBrush, New Point(7, lblY_Pos))
            g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(7, 2 + drawerHeight + 5))
            DrawLocker(g, .Width / 2 - 2, bottomLine - drawerHeight - 2, LockOption)

        End With
    End Sub
    ''' <summary>
    ''' A full-height lateral fills the half not named by OpenLocation, and the other half is open.
    ''' Its lock sits just above bottomLine.
    ''' </summary>
    Private Sub DoubledrawerCombinationsLateral_Open(ByVal g As Graphics)
        With Me
            DrawDoubleOpen(g)
            If OpenLocation = cStorage.OpenBoxLocation.Left Then
                Dim rect As Rectangle

                rect = New Rectangle(.Width / 2 + 1, 3, .Width / 2 - 4, bottomLine - 2 - 1)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(Pens.Black, New PointF(.Width / 2 + 2, 4), New PointF(.Width - 2 - 1, 4))
                g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(CInt(.Width / 2) + 5, 7))
                g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
                DrawLocker(g, (.Width / 4) * 3 - 2, bottomLine - 2, LockOption)
            Else
                Dim rect As Rectangle = New Rectangle(2, 3, (.Width / 2) - 2, bottomLine - 2 - 1)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(Pens.Black, New PointF(2, 5), New PointF(.Width / 2, 5))
                g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(7, lblY_Pos))
                g.DrawString("Open", Me.Font, txtBrush, New Point(CInt(.Width / 2) + 5, 7))
                DrawLocker(g, (.Width / 4) - 2, bottomLine - 2, LockOption)

            End If
        End With

    End Sub
    ''' <summary>
    ''' The left quarter is open with a perspective side. The centre half is a full-height lateral
    ''' spanning Quarter * 2 - 1 pixels, and the right quarter is open. With Quarter = 30, W1 = 32
    ''' and W3 = 92.
    ''' </summary>
    Private Sub TripleDrawerCombinations_OpenLateralOpenStorage(ByVal g As Graphics)
        With Me
            Dim W1 As Integer = Quarter + 2
            Dim W3 As Integer = Quarter * 3 + 2
            ' The quadrilateral ends at W1 and reaches 20 pixels into the left quarter. It shows
            ' the centre lateral's side seen from the open left section.
            .FillPolygonShadow(g, New PointF(W1, 2), New PointF(W1, bottomLine), New PointF(W1 - 20, bottomLine - 20), New PointF(W1 - 20, 2), StoragePaintComponents.Open) 'Open
            DrawDot(g, W1 - 7, W1 - 20 + 2)
            Dim rect As Rectangle
            rect = New Rectangle(W1 + 1, 2, Quarter * 2 - 1, bottomLine - 2)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawLine(Pens.Black, W1 + 1, 4, W3, 4)
            g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
            g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(W1 + 5, lblY_Pos))
            g.DrawString("Open", Me.Font, txtBrush, New Point(W3 + 5, lblY_Pos))
            ' The lock is centred on the lateral: W1 + Quarter - 5 is half of the centre section
            ' minus 5.
            Me.DrawLocker(g, W1 + Quarter - 5, bottomLine - 2, LockOption)
        End With
    End Sub
    ''' <summary>
    ''' This follows the open-lateral-open layout, but the centre stacks a 6-inch drawer on top of a
    ''' lateral. L1 is the lateral's height below the drawer.
    ''' </summary>
    Private Sub TripleDrawerCombinations_OpenBoxLateralOpenStorage(ByVal g As Graphics)
        With Me
            ' With bottomLine 148 and drawerHeight 32, L1 = 114. That lateral runs from y = 34
            ' down to bottomLine.
            Dim L1 As Integer = Me.bottomLine - Me.drawerHeight - 2
            Dim W1 As Integer = Quarter + 2
            Dim W3 As Integer = Quarter * 3 + 2
            .FillPolygonShadow(g, New PointF(W1, 2), New PointF(W1, bottomLine), New PointF(W1 - 20, bottomLine - 20), New PointF(W1 - 20, 2), StoragePaintComponents.Open) 'Open
            DrawDot(g, W1 - 7, W1 - 20 + 2)
            Dim rect As Rectangle
            rect = New Rectangle(W1 + 1, 2 + drawerHeight, Quarter * 2 - 1, L1)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawLine(Pens.Black, W1 + 1, 2 + drawerHeight + 3, W3 + 1, 2 + drawerHeight + 3)
            rect = New Rectangle(W1 + 1, 3, Quarter * 2 - 1, drawerHeight)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(0, 64, 64), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawLine(Pens.Black, W1 + 1, 4, W3, 4)
            g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
            g.DrawString("6'' Drawer", Me.Font, txtBrush, New Point(W1 + 5, lblY_Pos))
            ' This label is positioned from lateralHeight, not from the drawer's bottom, so it can
            ' sit lower in the lateral than the drawer label sits in the drawer.
            g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(W1 + 5, Me.bottomLine - Me.lateralHeight + 5))
            g.DrawString("Open", Me.Font, txtBrush, New Point(W3 + 5, 7))
            Me.DrawLocker(g, W1 + Quarter - 5, L1, LockOption)
        End With
    End Sub
    ''' <summary>
    ''' A full-interior door split by the pn2 line at the centre into two leaves. The label's inch
    ''' value comes from BUHeight through DHString().
    ''' </summary>
    Private Sub drawSingleHingedDoor(ByVal g As Graphics)
        With Me
            Dim med As Integer = .Width / 2
            Dim W As Integer = .Width - 4
            Dim rect As Rectangle
            rect = New Rectangle(2, 3, W - 1, bottomLine - 2 - 1)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawLine(pn2, med, 2, med, bottomLine)
            g.DrawString(DHString() & "Hinged Door", Me.Font, txtBrush, New Point(7, lblY_Pos))
            ' The lock sits 5 pixels right of the centre split, just above bottomLine.
            DrawLocker(g, med + 5, bottomLine - 2, LockOption)
        End With
    End Sub
    ''' <summary>
    ''' A full-height hinged door fills the half not named by OpenLocation, with its own centre line
    ''' at med_Door. The other half is open.
    ''' </summary>
    Private Sub DrawDoubleHingedDoor_Open(ByVal g As Graphics)
        With Me
            DrawDoubleOpen(g)
            Dim med As Integer = .Width / 2
            Dim W As Integer = med - 2
            Dim W1 As Integer = W
            ' med_Door is the middle of the door half. For example, a Width of 124 gives med = 62,
            ' W = 60 and med_Door = 30, so the split sits at x = 92 when the door is on the right.
            Dim med_Door As Integer = W / 2
            If OpenLocation = cStorage.OpenBoxLocation.Left Then
                Dim rect As Rectangle
                rect = New Rectangle(med + 1, 3, W1 - 1, bottomLine - 2 - 1)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(pn2, med + med_Door, 2, med + med_Door, bottomLine)
                g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
                g.DrawString(DHString() & " Hinged Door", Me.Font, txtBrush, New Point(med + 5, lblY_Pos))
                DrawLocker(g, med + med_Door + 5, bottomLine - 2, LockOption)
            Else
                Dim rect As Rectangle
                rect = New Rectangle(2, 3, W1 - 1, bottomLine - 2 - 1)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(pn2, med_Door + 2, 2, med_Door + 2, bottomLine)
                g.DrawString(DHString() & "Hinged Door", Me.Font, txtBrush, New Point(7, lblY_Pos))
                g.DrawString("Open", Me.Font, txtBrush, New Point(med + 5, lblY_Pos))
                DrawLocker(g, med_Door - 5, bottomLine - 2, LockOption)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Doors fill the outer quarters and the centre half is open. The perspective polygon along W3
    ''' shows the open centre's right side, and each door gets its own lock.
    ''' </summary>
    Private Sub drawTripleHingedDoor_DoorOpenDoor(ByVal g As Graphics)
        With Me
            Dim W1 As Integer = Quarter + 2
            Dim W3 As Integer = Quarter * 3 + 2
            .FillPolygonShadow(g, New PointF(W3, 2), New PointF(W3, bottomLine), New PointF(W3 - 20, bottomLine - 20), New PointF(W3 - 20, 2), StoragePaintComponents.Open) 'Open
            DrawDot(g, W3 - 5, W3 - 20 + 3)
            Dim rect As Rectangle
            rect = New Rectangle(2, 2, W1, bottomLine - 2)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            rect = New Rectangle(W3 + 1, 2, Quarter - 1, bottomLine - 2)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawString(DHString() & "Hinged Door", Me.Font, txtBrush, New Point(9, lblY_Pos))
            g.DrawString("Open", Me.Font, txtBrush, New Point(W1 + 7, lblY_Pos))
            g.DrawString(DHString() & "Hinged door", Me.Font, txtBrush, New Point(W3 + 7, lblY_Pos))
            DrawLocker(g, Quarter - 5, bottomLine - 2, LockOption)
            DrawLocker(g, W3 + 5, bottomLine - 2, LockOption)
        End With
    End Sub
    ''' <summary>
    ''' One gradient spans all three sections. Each boundary is a pn2 line beside a Gainsboro line,
    ''' and a further pn2 line splits the centre section into two leaves, which gives three locks.
    ''' </summary>
    Private Sub DrawTripleHingedDoor_DoorDoorDoor(ByVal g As Graphics)
        With Me
            Dim W1 As Integer = Quarter + 2
            Dim W3 As Integer = Quarter * 3 + 2
            Dim rect As Rectangle
            rect = New Rectangle(2, 2, .Width - 4, bottomLine - 2)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawLine(pn2, W1 + 1, 2, W1 + 1, bottomLine)
            g.DrawLine(Pens.Gainsboro, W1 - 1, 2, W1 - 1, bottomLine)
            g.DrawLine(pn2, W3, 2, W3, bottomLine)
            g.DrawLine(Pens.Gainsboro, W3 + 1, 2, W3 + 1, bottomLine)
            g.DrawLine(pn2, W1 + Quarter, 2, W1 + Quarter, bottomLine)
            g.DrawString(DHString() & "Hinged Door", Me.Font, txtBrush, New Point(9, lblY_Pos))
            g.DrawString(DHString() & "Hinged Door", Me.Font, txtBrush, New Point(W1 + 7, lblY_Pos))
            g.DrawString(DHString() & "Hinged Door", Me.Font, txtBrush, New Point(W3 + 7, lblY_Pos))
            DrawLocker(g, Quarter - 7, bottomLine - 2, LockOption)
            DrawLocker(g, W1 + Quarter + 5, bottomLine - 2, LockOption)
            DrawLocker(g, W3 + 5, bottomLine - 2, LockOption)
        End With
    End Sub
    ''' <summary>
    ''' The outer quarters are open and a hinged door fills the centre half. Its split at Quarter *
    ''' 2 marks the two leaves, with one lock to the right of the split.
    ''' </summary>
    Private Sub DrawTripleHingedDoor_OpenDoorOpen(ByVal g As Graphics)
        With Me
            Dim W1 As Integer = Quarter + 2
            Dim W3 As Integer = Quarter * 3 + 2
            .FillPolygonShadow(g, New PointF(W1, 2), New PointF(W1, bottomLine), New PointF(W1 - 20, bottomLine - 20), New PointF(W1 - 20, 2), StoragePaintComponents.Open) 'Open
            DrawDot(g, W1 - 7, W1 - 20 + 2)
            Dim rect As Rectangle
            rect = New Rectangle(W1 + 1, 3, Quarter * 2 - 1, bottomLine - 2 - 1)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawLine(pn2, Quarter * 2, 2, Quarter * 2, bottomLine)
            g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
            g.DrawString(DHString() & "Hinged door", Me.Font, txtBrush, New Point(W1 + 5, lblY_Pos))
            g.DrawString("Open", Me.Font, txtBrush, New Point(W3 + 5, lblY_Pos))
            DrawLocker(g, W1 + Quarter + 5, bottomLine - 2, LockOption)
        End With
    End Sub
    ''' <summary>
    ''' A door of height H from DoorHeight stands on the floor across the full width, with open
    ''' space and a perspective floor above it. A DoorHeight of 0 falls back to 70 pixels.
    ''' </summary>
    Private Sub drawSingleHingedDoorOpenStorage(ByVal g As Graphics)
        With Me
            Dim W1 As Integer
            Dim H As Integer
            Dim med As Integer
            H = CInt(.DoorHeight)
            If H = 0 Then H = 70
            W1 = 2
            med = .Width / 2
            Dim W As Integer = .Width - 4
            Dim rect As Rectangle
            rect = New Rectangle(W1, .bottomLine - H, W - 1, H)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            ' The polygon's right edge uses CaseLeg, so the perspective floor above the door
            ' narrows to the right by that amount rather than by a fixed 20.
            .FillPolygonShadow(g, New PointF(W1, .bottomLine - H - 20), New PointF(W1, .bottomLine - H), New PointF(.Width - 2, .bottomLine - H), New PointF(.Width - CaseLeg, .bottomLine - H - 20), StoragePaintComponents.Open) 'Open
            g.DrawLine(Pens.Black, W1, .bottomLine - H, .Width - 1, .bottomLine - H)
            g.DrawLine(pn2, med, .bottomLine - H, med, .bottomLine)
            g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
            ' The label's inch value is taken from H through DHString(dh), so it follows the pixel
            ' height actually drawn.
            g.DrawString(DHString(H) & "Hinged Door", Me.Font, txtBrush, New Point(7, .bottomLine - H + 5))
            DrawLocker(g, (med + 2), H, LockOption)
        End With
    End Sub
    ''' <summary>
    ''' Converts a door's pixel height to the inch label as height / 5 - 2. For example, the
    ''' 70-pixel fallback gives 70 / 5 - 2 = 12, which is written "12'' ".
    ''' </summary>
    Private Function DHString(ByVal dh As Integer) As String
        DHString = ((dh / 5) - 2).ToString & "'' "
    End Function
    ''' <summary>
    ''' The door of height H goes in the half not named by OpenLocation, with open space and a
    ''' perspective floor above it. The other half is fully open.
    ''' </summary>
    Private Sub DoubleHingedDoor_OpenStorageUnit_OpenDoor_Open(ByVal g As Graphics)
        With Me
            DrawDoubleOpen(g)
            Dim H As Integer
            H = CInt(.DoorHeight)
            If H = 0 Then H = 70
            Dim med As Integer = .Width / 2
            Dim W As Integer = med - 2
            Dim W1 As Integer = W
            Dim med_Door As Integer = W / 2
            If OpenLocation = cStorage.OpenBoxLocation.Left Then
                Dim rect As Rectangle
                ' In the Left case the door starts at med + 1 and is 3 pixels narrower than the
                ' half. It is one pixel shorter than H, so its bottom sits one pixel above
                ' bottomLine.
                rect = New Rectangle(med + 1, .bottomLine - H, W1 - 2, H - 1)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(pn2, med + med_Door, .bottomLine - H, med + med_Door, .bottomLine)
                .FillPolygonShadow(g, New PointF(med + 1, .bottomLine - H - 20), New PointF(med + 1, .bottomLine - H), New PointF(.Width - 2, .bottomLine - H), New PointF(.Width - CaseLeg, .bottomLine - H - 20), StoragePaintComponents.Open) 'Open
                g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
                g.DrawString("Open", Me.Font, txtBrush, New Point(med + 5, lblY_Pos))
                g.DrawString(DHString(H) & "Hinged Door", Me.Font, txtBrush, New Point(med + 5, .bottomLine - H + 5))
                DrawLocker(g, med + med_Door - 10, H, LockOption)
            Else
                Dim rect As Rectangle
                rect = New Rectangle(2 + 1, .bottomLine - H, W1 - 1, H - 1)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(pn2, med_Door + 2, .bottomLine - H, med_Door + 2, .bottomLine)
                .FillPolygonShadow(g, New PointF(2, .bottomLine - H - 20), New PointF(2, .bottomLine - H), New PointF(med, .bottomLine - H), New PointF(med - 20, .bottomLine - H - 20), StoragePaintComponents.Open) 'Open
                g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
                g.DrawString("Open", Me.Font, txtBrush, New Point(med + 5, lblY_Pos))
                g.DrawString(DHString(H) & "Hinged Door", Me.Font, txtBrush, New Point(7, .bottomLine - H + 5))
                DrawLocker(g, 2 + med_Door + 5, H, LockOption)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Gives the inch label for full-height doors from BUHeight alone. Any height other than
    ''' One_High and One_One_Half_High reads as 24 inches.
    ''' </summary>
    Private Function DHString() As String
        With Me
            Select Case .BUHeight
                Case cStorage.BaseUnitHeight.One_High
                    DHString = "12'' "
                Case cStorage.BaseUnitHeight.One_One_Half_High
                    DHString = "18'' "
                Case Else
                    DHString = "24'' "
            End Select
        End With
    End Function
    ''' <summary>
    ''' A door of DoorHeight pixels stands on the floor, and a drawer fills the whole space above it
    ''' instead of the fixed 32-pixel band. NA is replaced by H_12 before any arithmetic.
    ''' </summary>
    Private Sub Single_HingedDoor_DrawerCombination_DrawerHingedDoor(ByVal g As Graphics, ByVal x As Integer)
        With Me
            Try
                Dim rect As Rectangle
                Dim H As DRATAREN.cStorage.HingedDoorHeight
                H = .DoorHeight
                If H = cStorage.HingedDoorHeight.NA Then H = cStorage.HingedDoorHeight.H_12
                ' This local shadows the 32-pixel field. For example, bottomLine 148 with a door
                ' 70 high gives a drawer 76 high, starting at y = 3.
                Dim drawerHeight As Integer = .bottomLine - H - 2
                Dim med As Integer = .Width / 2
                Dim W As Integer = .Width - 4
                rect = New Rectangle(2, .bottomLine - H, W - 1, H)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(pn2, med, .bottomLine - H, med, .bottomLine)

                rect = New Rectangle(2, 3, W - 1, drawerHeight)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(0, 64, 64), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(Pens.Black, 2, 4, .Width - 2, 4)
                g.DrawString("6'' Drawer", Me.Font, txtBrush, New Point(7, lblY_Pos))
                ' The door label's y value is computed from the drawer's height, so it lands just
                ' below the drawer.
                g.DrawString(DHString(H) & "Hinged Door", Me.Font, txtBrush, New Point(7, 2 + drawerHeight + 5))
                DrawLocker(g, med + 5, H, LockOption)
            Catch ex As Exception
                MsgBox(ex.ToString & vbCr & ex.Message)
            End Try
        End With
    End Sub
    ''' <summary>
    ''' In the half not named by OpenLocation, the door of height H sits at the bottom and a drawer
    ''' fills the space above it. The other half is open.
    ''' </summary>
    Private Sub DoubleHingedDoor_DrawerCombination_BoxDoor_Open(ByVal g As Graphics)
        With Me
            DrawDoubleOpen(g)
            Dim med As Integer = .Width / 2
            Dim W As Integer = med - 2
            Dim W1 As Integer = W
            Dim med_Door As Integer = W / 2
            Dim H As Integer
            H = CInt(.DoorHeight)
            If H = 0 Then H = 70
            If OpenLocation = cStorage.OpenBoxLocation.Left Then
                Dim rect As Rectangle
                rect = New Rectangle(med + 1, .bottomLine - H, W1 - 1, H)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(pn2, med + med_Door, .bottomLine - H, med + med_Door, .bottomLine)
                ' Height - 10 - H - 4 equals bottomLine - H - 2, so this drawer ends 2 pixels
                ' above the door's top edge.
                rect = New Rectangle(med + 1, 3, W1 - 1, .Height - 10 - H - 4)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(0, 64, 64), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(Pens.Black, med, 4, .Width - 2, 4)
                g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
                g.DrawString("6'' Drawer", Me.Font, txtBrush, New Point(med + 5, lblY_Pos))
                g.DrawString(DHString(H) & "Hinged Door", Me.Font, txtBrush, New Point(med + 5, .bottomLine - H + 8))
                DrawLocker(g, med + med_Door - 10, H, LockOption)
            Else
                Dim rect As Rectangle
                rect = New Rectangle(2 + 1, .bottomLine - H, W1 - 1, H)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(pn2, med_Door + 2, .bottomLine - H, med_Door + 2, .bottomLine)
                rect = New Rectangle(2 + 1, 3, W1 - 1, .Height - 10 - H - 4)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(0, 64, 64), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(Pens.Black, 2, 4, .Width - 2, 4)
                g.DrawString("Open", Me.Font, txtBrush, New Point(med + 5, lblY_Pos))
                g.DrawString("6'' Drawer", Me.Font, txtBrush, New Point(7, lblY_Pos))
                g.DrawString(DHString(H) & "Hinged Door", Me.Font, txtBrush, New Point(7, .bottomLine - H + 8))
                DrawLocker(g, med_Door + 5, H, LockOption)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Doors fill both outer quarters and a full-height lateral file fills the centre half. Three
    ''' locks go just above bottomLine, one per section.
    ''' </summary>
    Private Sub Triple_HingedDoorDrawerCombination_HingedDoorLateralFileHingedDoor(ByVal g As Graphics)
        With Me
            Dim W1 As Integer = Quarter + 2
            Dim W3 As Integer = Quarter * 3 + 2
            Dim rect As Rectangle
            rect = New Rectangle(2, 2, W1, bottomLine - 2)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)

            rect = New Rectangle(W1 + 1, 2, Quarter * 2 - 1, bottomLine - 2)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawLine(Pens.Black, W1 + 2, 4, W3, 4)

            rect = New Rectangle(W3 + 1, 2, Quarter - 1, bottomLine - 2)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)

            g.DrawString(DHString() & "Hinged Door", Me.Font, txtBrush, New Point(7, lblY_Pos))
            g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(W1 + 5, lblY_Pos))
            g.DrawString(DHString() & "Hinged Door", Me.Font, txtBrush, New Point(W3 + 5, lblY_Pos))
            DrawLocker(g, Quarter - 5, bottomLine - 2, LockOption)
            DrawLocker(g, W1 + Quarter - 5, bottomLine - 2, LockOption)
            DrawLocker(g, W3 + 5, bottomLine - 2, LockOption)
        End With
    End Sub
    ''' <summary>
    ''' The outer quarters are doors. The centre stacks a 6-inch drawer over a lateral of height L1,
    ''' and the centre's lock sits at the boundary between the two.
    ''' </summary>
    Private Sub Triple_HingedDoorDrawerCombination_HingedDoor_boxLateral_HingedDoor(ByVal g As Graphics)
        With Me
            Dim L1 As Integer = bottomLine - Me.drawerHeight - 2
            Dim W1 As Integer = Quarter + 2
            Dim W3 As Integer = Quarter * 3 + 2
            Dim rect As Rectangle
            rect = New Rectangle(2, 2, W1, bottomLine - 2)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)

            rect = New Rectangle(W1 + 1, 2 + drawerHeight, Quarter * 2 - 1, L1)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(64, 64, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawLine(Pens.Black, W1 + 1, 2 + drawerHeight + 3, W3 + 1, 2 + drawerHeight + 3)

            ' The drawer is painted after the lateral, so its rectangle is drawn over the top of
            ' the lateral's area.
            rect = New Rectangle(W1 + 1, 3, Quarter * 2 - 1, drawerHeight)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(0, 64, 64), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawLine(Pens.Black, W1 + 1, 4, W3 + 1, 4)

            rect = New Rectangle(W3 + 1, 2, Quarter - 1, bottomLine - 2)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)

            g.DrawString("Hinged Door", Me.Font, txtBrush, New Point(7, lblY_Pos))
            g.DrawString("6'' Drawer", Me.Font, txtBrush, New Point(W1 + 7, lblY_Pos))
            g.DrawString("12'' Lateral Drawer", Me.Font, txtBrush, New Point(W1 + 7, 2 + drawerHeight + 5))
            g.DrawString("Hinged Door", Me.Font, txtBrush, New Point(W3 + 5, lblY_Pos))

            DrawLocker(g, W1 + Quarter - 5, bottomLine - drawerHeight - 2, LockOption)
            DrawLocker(g, Quarter - 5, bottomLine - 2, LockOption)
            DrawLocker(g, W3 + 5, bottomLine - 2, LockOption)
        End With
    End Sub
    ''' <summary>
    ''' The outer quarters are open. The centre half stacks a 6-inch drawer over a door of height
    ''' L1, which is split at Quarter * 2 into two leaves.
    ''' </summary>
    Private Sub Triple_HingedDoorDrawerCombination_Open_boxHingedDoor_Open(ByVal g As Graphics)
        With Me
            Dim L1 As Integer = Me.bottomLine - Me.drawerHeight - 2
            Dim W1 As Integer = Quarter + 2
            Dim W3 As Integer = Quarter * 3 + 2
            .FillPolygonShadow(g, New PointF(W1, 2), New PointF(W1, bottomLine), New PointF(W1 - 20, bottomLine - 20), New PointF(W1 - 20, 2), StoragePaintComponents.Open) 'Open
            DrawDot(g, W1 - 7, W1 - 20 + 2)
            Dim rect As Rectangle
            rect = New Rectangle(W1 + 1, 2 + drawerHeight, Quarter * 2 - 1, L1)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawLine(pn2, Quarter * 2, 2 + drawerHeight, Quarter * 2, bottomLine)
            rect = New Rectangle(W1 + 1, 3, Quarter * 2 - 1, drawerHeight)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(0, 64, 64), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawLine(Pens.Black, W1, 4, W3, 4)
            g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
            g.DrawString("6'' Drawer", Me.Font, txtBrush, New Point(W1 + 7, lblY_Pos))
            g.DrawString("12'' Hinged Door", Me.Font, txtBrush, New Point(W1 + 8, 2 + drawerHeight + 10))
            g.DrawString("Open", Me.Font, txtBrush, New Point(W3 + 5, lblY_Pos))
            ' The lock sits at y = L1, just right of the door split.
            DrawLocker(g, Quarter * 2 + 5, L1, LockOption)
        End With
    End Sub
    ''' <summary>
    ''' Doors fill both outer quarters. The centre stacks a 6-inch drawer over a split door of
    ''' height L1, and there are three locks: the outer doors' locks above bottomLine and the centre
    ''' door's lock at L1.
    ''' </summary>
    Private Sub Triple_HingedDoorDrawerCombination_HingedDoorBoxHingedDoorHingedDoor(ByVal g As Graphics)
        With Me
            Dim L1 As Integer = Me.bottomLine - Me.drawerHeight - 2
            Dim W1 As Integer = Quarter + 2
            Dim W3 As Integer = Quarter * 3 + 2
            Dim rect As Rectangle
            rect = New Rectangle(2, 2, W1, bottomLine - 2)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)

            rect = New Rectangle(W1 + 1, 2 + drawerHeight, Quarter * 2 - 1, L1)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawLine(pn2, Quarter * 2, 2 + drawerHeight, Quarter * 2, bottomLine)

            rect = New Rectangle(W1 + 1, 3, Quarter * 2 - 1, drawerHeight)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(0, 64, 64), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)
            g.DrawLine(Pens.Black, W1 + 1, 4, W3, 4)

            rect = New Rectangle(W3 + 1, 2, Quarter - 1, bottomLine - 2)
            Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
            DrawRectangleShadow(g, rect, Me.myLinearBrush)

            g.DrawString("Hinged Door", Me.Font, txtBrush, New Point(7, lblY_Pos))
            g.DrawString("6'' Drawer", Me.Font, txtBrush, New Point(W1 + 7, lblY_Pos))
            g.DrawString("12'' Hinged Door", Me.Font, txtBrush, New Point(W1 + 8, 2 + drawerHeight + 8))
            g.DrawString("Hinged Door", Me.Font, txtBrush, New Point(W3 + 5, lblY_Pos))
            DrawLocker(g, Quarter - 5, bottomLine - 2, LockOption)
            DrawLocker(g, Quarter * 2 + 5, L1, LockOption)
            DrawLocker(g, W3 + 5, bottomLine - 2, LockOption)
        End With
    End Sub
    ''' <summary>
    ''' Draws a double sliding door for the proud side given by Sliding. Right and Left cover the
    ''' interior with one split door and put a white line on the proud leaf's side of the split, and
    ''' Center switches to a three-section layout.
    ''' </summary>
    Private Sub DoubleSlidingDoor(ByVal g As Graphics)
        With Me
            Dim med As Integer = .Width / 2
            Dim db As Integer = .Width - 4
            If .Sliding = cStorage.SlidingDoorProud.Right Then
                Dim rect As Rectangle
                rect = New Rectangle(2, 3, db - 1, bottomLine - 2 - 1)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(pn2, med, 2, med, bottomLine)
                g.DrawLine(Pens.White, med - 2, 2, med - 2, bottomLine)
                ' Both arrows point toward the centre split and sit 40 pixels above bottomLine, 40
                ' pixels left of and 15 pixels right of the split.
                g.DrawString("=>", ArrowFont, Brushes.Blue, New Point(med - 40, bottomLine - 40))
                g.DrawString("<=", ArrowFont, Brushes.Blue, New Point(med + 15, bottomLine - 40))
                DrawLocker(g, med - 10, bottomLine - 2, LockOption)
                ' The label text comes from mBaseUnit.BaseUnitText for this configuration and door
                ' height, with the proud side appended.
                g.DrawString(mBaseUnit.BaseUnitText(Me.BaseUnitConfigurationType, True, Me.DoorHeight) & ", Proud Right", Me.Font, txtBrush, New Point(7, lblY_Pos))
            ElseIf .Sliding = cStorage.SlidingDoorProud.Left Then
                Dim rect As Rectangle
                rect = New Rectangle(2, 3, db - 1, bottomLine - 2 - 1)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(pn2, med, 2, med, bottomLine)
                g.DrawLine(Pens.White, med + 1, 2, med + 1, bottomLine)
                g.DrawString("=>", ArrowFont, Brushes.Blue, New Point(med - 40, bottomLine - 40))
                g.DrawString("<=", ArrowFont, Brushes.Blue, New Point(med + 15, bottomLine - 40))
                DrawLocker(g, med + 7, bottomLine - 2, LockOption)
                g.DrawString(mBaseUnit.BaseUnitText(Me.BaseUnitConfigurationType, True, Me.DoorHeight) & ", Proud Left", Me.Font, txtBrush, New Point(7, lblY_Pos))
            ' The centre-proud layout reuses the quarter geometry: med becomes Quarter + 2 and
            ' marks the left edge of the centre door section.
            ElseIf .Sliding = cStorage.SlidingDoorProud.Center Then
                Dim w As Integer = (.Width - 4) / 3
                med = Quarter + 2
                Dim med2 As Integer = med + w
                .FillPolygonShadow(g, New PointF(med, 2), New PointF(med, bottomLine), New PointF(med - 20, bottomLine - 20), New PointF(med - 20, 2), StoragePaintComponents.Open) 'Open
                DrawDot(g, med - 7, med - 20 + 2)

                Dim rect As Rectangle
                rect = New Rectangle(med + 1, 3, Quarter * 2 - 1, bottomLine - 2 - 1)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawLine(pn2, Quarter * 2, 2, Quarter * 2, bottomLine)

                ' In this layout the arrows point outward, toward the open outer sections.
                g.DrawString("<=", ArrowFont, Brushes.Blue, New Point(med + 25, bottomLine - 40))
                g.DrawString("=>", ArrowFont, Brushes.Blue, New Point(Quarter * 2 + 25, bottomLine - 40))
                g.DrawString("Open", Me.Font, txtBrush, New Point(7, lblY_Pos))
                g.DrawString("Hinged Door", Me.Font, txtBrush, New Point(med + 10, lblY_Pos))
                g.DrawString("Open", Me.Font, txtBrush, New Point(Quarter * 3 + 10, lblY_Pos))
                DrawLocker(g, Quarter * 2 + 5, bottomLine - 2, LockOption)
            End If
        End With
    End Sub
    ''' <summary>
    ''' The divider from DrawDoubleOpen splits the unit. The door covers the right half when Sliding
    ''' is Right and the left half otherwise, with one arrow pointing toward the uncovered half.
    ''' </summary>
    Private Sub SingleSlidingDoor(ByVal g As Graphics)
        With Me
            Dim med As Integer
            Dim W As Integer
            Dim W1 As Integer
            DrawDoubleOpen(g)

            med = .Width / 2
            W = med - 2
            W1 = W
            If .Sliding = cStorage.SlidingDoorProud.Right Then
                Dim rect As Rectangle
                rect = New Rectangle(med + 1, 3, W1 - 1, bottomLine - 2 - 1)
                ' The gradient runs light to dark here, the reverse of the other door fronts.
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(224, 224, 224), Color.FromArgb(74, 37, 0), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawString("<=", ArrowFont, Brushes.Blue, New Point(med + 5, bottomLine - 40))
                g.DrawString("Sliding Door", Me.Font, txtBrush, New Point(med + 5, lblY_Pos))
                DrawLocker(g, med + 5, bottomLine - 2, LockOption)
            Else
                Dim rect As Rectangle
                rect = New Rectangle(3, 3, W1 - 1, bottomLine - 2 - 1)
                Me.myLinearBrush = New LinearGradientBrush(rect, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, rect, Me.myLinearBrush)
                g.DrawString("=>", ArrowFont, Brushes.Blue, New Point(med - 30, bottomLine - 40))
                g.DrawString("Sliding Door", Me.Font, txtBrush, New Point(7, lblY_Pos))
                DrawLocker(g, med - 10, bottomLine - 2, LockOption)
            End If

        End With
    End Sub
    ''' <summary>
    ''' Shared by every two-half layout: a perspective open floor to the left of the centre, a
    ''' 1-pixel black divider just right of it, and shelf dots on the left side.
    ''' </summary>
    Private Sub DrawDoubleOpen(ByVal g As Graphics, Optional ByVal X As Integer = 0, Optional ByVal Y As Integer = 0)

        Dim med As Integer = Me.Width / 2
        ' The polygon reaches 21 pixels left of the centre and slopes down from the top to
        ' bottomLine, which shows the divider's side in depth.
        Me.FillPolygonShadow(g, New PointF(med, 2), New PointF(med - 20 - 1, 2), New PointF(med - 20 - 1, Me.bottomLine - 20 - 1), New PointF(med, Me.bottomLine), StoragePaintComponents.Open)
        Dim pn As New Pen(Brushes.Black, 1)
        g.DrawLine(pn, med + 1, 2, med + 1, bottomLine)
        pn.Dispose()
        DrawDot(g, med - 7, med - 20 + 2)
    End Sub
    ''' <summary>
    ''' The outline is drawn before the fill, so the fill covers its top and left edges and leaves
    ''' only the edges outside the filled area visible, which gives the shadow.
    ''' </summary>
    Private Sub DrawRectangleShadow(ByVal g As Graphics, ByVal rect As Rectangle, ByVal brush As Brush)
        Dim pn As Pen = Pens.Black
        g.DrawRectangle(pn, rect)
        g.FillRectangle(brush, rect)
    End Sub
    ''' <summary>
    ''' The three points are filled as a DimGray polygon, with no outline drawn.
    ''' </summary>
    Private Sub FillTriangleShadow(ByVal g As Graphics, ByVal point1 As PointF, ByVal point2 As PointF, ByVal point3 As PointF, ByVal w As Single)
        Dim ps(2) As PointF
        ps(0) = point1
        ps(1) = point2
        ps(2) = point3
        g.FillPolygon(Brushes.DimGray, ps)
    End Sub
    ''' <summary>
    ''' Fills and outlines the leg quadrilateral. It then marks the leg at its first corner with "P"
    ''' for Chamfer legs and "F" for every other leg option.
    ''' </summary>
    Private Sub DrawLeg(ByVal g As Graphics, ByVal point1 As PointF, ByVal point2 As PointF, ByVal point3 As PointF, ByVal point4 As PointF)
        Dim brush1 As Brush = Brushes.DimGray
        ' The font is created per call and disposed once the letter is drawn.
        Dim font1 As New Font("Arial", 7)

        g.FillPolygon(brush1, New PointF() {point1, point2, point3, point4})
        g.DrawPolygon(Pens.Black, New PointF() {point1, point2, point3, point4})
        If Me.LegOption = cStorage.LegOptons.Chamfer Then
            g.DrawString("P", font1, Brushes.Gold, point1)
        Else
            g.DrawString("F", font1, Brushes.Gold, point1)
        End If
        font1.Dispose()
    End Sub
    ''' <summary>
    ''' Marks each shelf position with two 2-pixel dots, one at x just below the position and one at
    ''' x1 10 pixels above it. It uses the same spacing as drawShelf.
    ''' </summary>
    Private Sub DrawDot(ByVal g As Graphics, ByVal x As Integer, ByVal x1 As Integer)
        On Error Resume Next
        Dim H As Integer = Me.Height - 10
        Dim nn As Integer = SpaceBetweenShelves(H)
        Dim shelfCount As Integer = mBaseUnit.ShelvesPerBase(Me.Index)
        Dim bl As Integer = H - nn
        ' The loop walks upward from one spacing above the floor in steps of nn, so the dots line
        ' up with the default shelf positions in drawShelf.
        For i As Integer = bl To nn Step -nn
            If Not i = H Then
                g.FillEllipse(Brushes.DarkSlateBlue, x, i + 2, 2, 2)
                g.FillEllipse(Brushes.DarkSlateBlue, x1, i - 10, 2, 2)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Divides the drawing height so that One_High, One_One_Half_High and Two_High get 2, 3 and 4
    ''' interior positions. Any other height gives 0.
    ''' </summary>
    Private Function SpaceBetweenShelves(ByVal H As Integer) As Integer
        Dim nn As Integer
        Select Case Me.BUHeight
            Case cStorage.BaseUnitHeight.One_High
                ' The Double quotient is rounded on assignment, and that rounding can cut the
                ' count. For example, One_One_Half_High with H = 160 gives nn = 40 and positions
                ' 120, 80 and 40, but H = 150 gives nn = 38 and only 112 and 74.
                nn = H / 3
            Case cStorage.BaseUnitHeight.One_One_Half_High
                nn = H / 4
            Case cStorage.BaseUnitHeight.Two_High
                nn = H / 5
            Case Else
                nn = 0
        End Select
        Return nn
    End Function
    Private Sub drawShelf(ByVal g As Graphics, ByVal x As Integer, ByVal x1 As Integer, ByVal shelves As Integer, Optional ByVal _location As Integer = 0)
        On Error Resume Next
        Dim x2 As Integer
        Dim H As Integer = Me.Height - 10
        Dim nn As Integer = SpaceBetweenShelves(H)
        Dim shelfCount As Integer = mBaseUnit.ShelvesPerBase(Me.Index)
        ' With no location given, the walk starts one spacing above the floor. A caller passing a
        ' location starts the walk there instead.
        If _location = 0 Then
            x2 = H - nn
        Else
            x2 = _location
        End If

        Dim array_counter As Integer = 0
        ' For example, One_High with H = 150 gives nn = 50, so i takes 100 and then 50, and with
        ' shelves = 3 only two lines are drawn, at y = 104 and 54. Requests above the position
        ' count are dropped silently.
        For i As Integer = x2 To nn Step -nn
            ' This skips a position equal to the full drawing height, so no line is drawn on the
            ' floor itself.
            If i <> H Then
                If shelves > 0 Then
                    If array_counter < shelves Then
                        Dim pen As New Pen(Brushes.Gray, 1)
                        pen.DashStyle = Drawing2D.DashStyle.Dash
                        pen.DashCap = DashCap.Flat
                        g.DrawLine(pen, x, i + 4, x1, i + 4)
                        pen.Dispose()
                        array_counter += 1
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Puts AccessoryShelf2 in the two outer sections, filling the left one first up to 2 or 3 by
    ''' height, with any extra going to the right one. Two_High has no case and draws no outer
    ''' shelves.
    ''' </summary>
    Private Sub DrawShelves_TripleHingedDoor(ByVal g As Graphics, ByVal x0 As Integer, ByVal q1 As Integer, ByVal q4 As Integer, ByVal x3 As Integer, Optional ByVal centerShelf As Boolean = True)

        Select Case Me.BUHeight
            Case cStorage.BaseUnitHeight.One_High
                If Me.AccessoryShelf2 <= 2 Then
                    drawShelf(g, x0, q1, Me.AccessoryShelf2)
                Else
                    drawShelf(g, x0, q1, 2)
                    drawShelf(g, q4, x3, Me.AccessoryShelf2 - 2)
                End If
            Case cStorage.BaseUnitHeight.One_One_Half_High
                If Me.AccessoryShelf2 <= 3 Then
                    drawShelf(g, x0, q1, Me.AccessoryShelf2)
                Else
                    drawShelf(g, x0, q1, 3)
                    drawShelf(g, q4, x3, Me.AccessoryShelf2 - 3)
                End If
        End Select

        ' The centre lines are inset 3 pixels from each quarter boundary. Callers pass False when
        ' the centre holds drawers.
        If centerShelf Then drawShelf(g, q1 + 3, q4 - 3, Me.AccessoryShelf1)

    End Sub
    ''' <summary>
    ''' Draws two horizontal lines from L to r, one at y1 and one at y2, with the caller's pen.
    ''' </summary>
    Private Sub DrawKitX(ByVal g As Graphics, ByVal pn_dash As Pen, ByVal L As Integer, ByVal y1 As Integer, ByVal y2 As Integer, ByVal r As Integer)
        g.DrawLine(pn_dash, L, y1, r, y1)
        g.DrawLine(pn_dash, L, y2, r, y2)
    End Sub
    ''' <summary>
    ''' Draws two vertical lines at m1 and m2, each from y1 to y2, with the caller's pen.
    ''' </summary>
    Private Sub DrawKitY(ByVal g As Graphics, ByVal pn_dash As Pen, ByVal m1 As Integer, ByVal y1 As Integer, ByVal y2 As Integer, ByVal m2 As Integer)
        g.DrawLine(pn_dash, m1, y1, m1, y2)
        g.DrawLine(pn_dash, m2, y1, m2, y2)
    End Sub


End Class
