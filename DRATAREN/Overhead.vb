' Draws an overhead storage unit as a Windows Forms control at 5 pixels per inch, and keeps its
' door options consistent with the chosen unit type. Each property setter stores its value and
' calls Invalidate, so OnPaint redraws with the new state. The Unit setter also resets Sliding and
' OpenLocation to suit the type. OnPaint recomputes bottomLine, draws the frame and then
' dispatches on Unit to one private Draw helper; every helper reads bottomLine and Width and
' replaces the shared gradient brush. ZIP reports a height taken from a stanchion kit of the first
' base.
Imports PBComm


Public Class Overhead
    Inherits Storage


    Public StanchionKitIndex As Integer = -1
    ''' <summary>
    ''' All four entries start at -1, which is outside any array's index range, so an unset slot
    ''' cannot be mistaken for index 0.
    ''' </summary>
    Public spanBaseIndex() As Integer = {-1, -1, -1, -1}
    ''' <summary>
    ''' Thickness in pixels of the gray base strip under the unit; OnPaint subtracts it once for
    ''' bottomLine and twice for the label rectangle.
    ''' </summary>
    Dim BottomThickness As Integer = 4
    Dim BlueBrush As Brush = Brushes.Blue
    ''' <summary>
    ''' Reset at the start of every OnPaint to Height - BottomThickness, before any Draw helper
    ''' runs, because every helper uses it as the lower edge of the interior.
    ''' </summary>
    Dim bottomLine As Integer
    ''' <summary>
    ''' The numeric values do not follow declaration order, so code that stores or compares a unit
    ''' must use these names rather than assume a sequence.
    ''' </summary>
    Enum OverheadStorageUnits As Integer
        SingleSidedOpen = 1
        SingleSidedHingedDoor = 2
        SingleSidedHingedDoor_FullHingedDoor = 4
        SingleSidedSlidingDoor = 5
        SingleSidedSlidingDoor_DoubleSlidingDoor = 3
        DualSidedOpen = 6
        DualSidedSlidingDoors = 7
    End Enum
    Enum OverheadSurfaceMaterial As Integer
        Laminate = 0
        Wood = 1
    End Enum
    Dim _surface As OverheadSurfaceMaterial

    Dim _width As cStorage.StorageWidth
    Dim _unit As OverheadStorageUnits = OverheadStorageUnits.SingleSidedOpen
    Dim _DoorMaterial As cStorage.MaterialOption = cStorage.MaterialOption.Steel
    Dim _openLocation As cStorage.OpenBoxLocation = cStorage.OpenBoxLocation.NA
    Dim _doorLock As cStorage.LockOptions = cStorage.LockOptions.None
    Dim _sliding As cStorage.SlidingDoorProud = cStorage.SlidingDoorProud.NA
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Height = CInt("16") * 5
        ' Goes through the property setter, so Width is set from the enum value as well.
        OverHeadWidth = cStorage.StorageWidth.BW_24
        Me.BackColor = Color.Transparent
        ' Keeps the numeric height equal to the 16 that the label prints.
        ActuallyHeight = CDbl("16")
    End Sub
    ''' <summary>
    ''' Returns 0, the default Double, when the unit is not placed, because the Get then ends
    ''' without a Return.
    ''' </summary>
    ReadOnly Property ZIP As Double
        Get
            If Placed Then
                With cBase(FirstBaseIndex)
                    ' The base's kit count is used directly as the position in StanchionKitsIndex,
                    ' and the kit found there decides the result.
                    Dim i As Integer = .baseStanchionKitsCount
                    With cStanchionKit(.StanchionKitsIndex(i))
                        ' The result is the kit's own ZIP plus its height, that is, the elevation
                        ' of the kit's top.
                        Return .ZIP + .ActuallyHeight
                    End With
                End With
            End If
        End Get
    End Property
    Public Property DoorLock As cStorage.LockOptions
        Get
            Return _doorLock
        End Get
        Set(value As cStorage.LockOptions)
            Me._doorLock = value
            Invalidate()
        End Set
    End Property
    Public Property OpenLocation As cStorage.OpenBoxLocation
        Get
            Return _openLocation
        End Get
        Set(value As cStorage.OpenBoxLocation)
            Me._openLocation = value
            Invalidate()
        End Set
    End Property
    Public Property Sliding As cStorage.SlidingDoorProud
        Get
            Return _sliding
        End Get
        Set(value As cStorage.SlidingDoorProud)
            Me._sliding = value
            Invalidate()
        End Set
    End Property
    Public Property Unit As OverheadStorageUnits
        Get
            Return _unit
        End Get
        Set(value As OverheadStorageUnits)
            ' Open and hinged types have no sliding door, so their slide direction is cleared.
            ' Sliding types get Left when no direction is set, so the sliding draw helpers always
            ' find a direction.
            If value = OverheadStorageUnits.SingleSidedOpen Or value = OverheadStorageUnits.DualSidedOpen _
            Or value = OverheadStorageUnits.SingleSidedHingedDoor Or value = OverheadStorageUnits.SingleSidedHingedDoor_FullHingedDoor Then
                ' Each assignment here goes through a property setter and so triggers its own
                ' Invalidate before the final one below.
                Sliding = cStorage.SlidingDoorProud.NA
            Else
                If Sliding = cStorage.SlidingDoorProud.NA Then
                    Sliding = cStorage.SlidingDoorProud.Left
                End If
            End If
            ' Only the single-sided hinged type and the dual-sided open type use an open side.
            ' They default to Left when none is set; every other type, including the full hinged
            ' door, is reset to NA.
            If value = OverheadStorageUnits.SingleSidedHingedDoor Or value = OverheadStorageUnits.DualSidedOpen Then
                If OpenLocation = cStorage.OpenBoxLocation.NA Then
                    OpenLocation = cStorage.OpenBoxLocation.Left
                End If
            Else
                OpenLocation = cStorage.OpenBoxLocation.NA
            End If
            ' The new unit is stored only after Sliding and OpenLocation are adjusted, and one
            ' Invalidate then covers the final state.
            Me._unit = value
            Invalidate()
        End Set
    End Property

    Public Property DoorMaterial As cStorage.MaterialOption
        Get
            Return _DoorMaterial
        End Get
        Set(value As cStorage.MaterialOption)
            Me._DoorMaterial = value
            Invalidate()
        End Set
    End Property
    Public Property CaseSurfaceMaterial As OverheadSurfaceMaterial
        Get
            Return _surface
        End Get
        Set(value As OverheadSurfaceMaterial)
            ' No Invalidate here, because OnPaint does not read the surface material.
            _surface = value
        End Set
    End Property
    Public Property OverHeadWidth() As cStorage.StorageWidth
        Get
            Return _width
        End Get
        Set(value As cStorage.StorageWidth)
            _width = value
            ' The enum's numeric value is used as the control width in pixels, so each
            ' StorageWidth member must equal its size in inches times 5.
            Me.Width = value
            Invalidate()
        End Set
    End Property
#Region "paint"

    ''' <summary>
    ''' Draws the narrow side panel left of centre: a strip 21 pixels wide whose bottom edge slants
    ''' from (xx - 21, bottomLine - 21) down to (xx, bottomLine). A black edge line is then drawn
    ''' just right of centre.
    ''' </summary>
    Private Sub DrawDoubleOpen(g As Graphics, Optional X As Integer = 0, Optional Y As Integer = 0)
        With Me
            ' VB's / yields a Double, which is rounded when stored in the Integer, so an odd width
            ' such as 121 gives 60, not 60.5.
            Dim xx As Integer = Me.Width / 2
            FillPolygonShadow(g, New Point(xx, 2), New Point(xx - 20 - 1, 2), New Point(xx - 20 - 1, bottomLine - 20 - 1), New Point(xx, bottomLine), Storage.StoragePaintComponents.Open)
            g.DrawLine(Pens.Black, xx + 1, 2, xx + 1, bottomLine)
        End With
    End Sub
    ''' <summary>
    ''' The fill is drawn after the outline, so it paints over whatever part of the outline falls
    ''' inside rect.
    ''' </summary>
    Private Sub DrawRectangleShadow(ByVal g As Graphics, ByVal rect As Rectangle, ByVal brush As Brush)
        Dim p As Pen = Pens.Black
        g.DrawRectangle(p, rect)
        g.FillRectangle(brush, rect)
    End Sub
    ''' <summary>
    ''' The door covers the half opposite OpenLocation. With OpenLocation Left the door sits on the
    ''' right, and the gradient runs from light gray to brown so the dark edge is on the outside.
    ''' </summary>
    Private Sub DrawSingleSideHingedDoor(ByVal g As Graphics, rectf As RectangleF)
        With Me
            DrawDoubleOpen(g)
            Dim xx As Integer = (.Width / 2)
            Dim xx4 As Integer = (.Width / 4)

            Dim tWidth As Integer = (xx - 2)
            If .OpenLocation = cStorage.OpenBoxLocation.Left Then
                ' For Width 240: xx = 120 and tWidth = 118, giving a door from x = 121 to 238 with
                ' a 3-pixel margin below the top.
                Dim r As New Rectangle(xx + 1, 3, tWidth - 1, bottomLine - 2 - 1)
                ' myLinearBrush is replaced on every paint, so the previous brush is disposed
                ' first to release its GDI+ resources.
                If myLinearBrush IsNot Nothing Then myLinearBrush.Dispose()
                myLinearBrush = New Drawing.Drawing2D.LinearGradientBrush(r, Color.FromArgb(224, 224, 224), Color.FromArgb(74, 37, 0), Drawing.Drawing2D.LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, r, myLinearBrush)

                ' 240 pixels is 48 inches at the 5 px per inch scale. Units that wide get a
                ' dividing line in the middle of the door half and the lock beside it (x = 185 for
                ' Width 240); narrower units get the lock next to the centre.
                If .OverHeadWidth >= 240 Then
                    g.DrawLine(Pens.Black, xx + xx4, 2, xx + xx4, bottomLine)
                    DrawLocker(g, xx + xx4 + 5, 8, Me.DoorLock)
                Else
                    DrawLocker(g, xx + 5, 8, Me.DoorLock)
                End If

            Else
                Dim r As New Rectangle(3, 3, tWidth - 1, bottomLine - 2 - 1)
                If myLinearBrush IsNot Nothing Then myLinearBrush.Dispose()
                myLinearBrush = New Drawing.Drawing2D.LinearGradientBrush(r, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), Drawing.Drawing2D.LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, r, myLinearBrush)

                If .OverHeadWidth >= 240 Then
                    g.DrawLine(Pens.Black, xx4, 2, xx4, bottomLine)
                    DrawLocker(g, xx4 + 5, 8, Me.DoorLock)
                Else
                    ' On a left-side door the lock goes just left of centre, mirroring the
                    ' right-door placement at xx + 5.
                    DrawLocker(g, xx - 8, 8, Me.DoorLock)
                End If

            End If
        End With
    End Sub

    ''' <summary>
    ''' The door spans the whole interior from x = 2 to Width - 3. Up to 210 pixels (42 inches) it
    ''' is split once at the centre with one lock; wider units get three lines at the quarter points
    ''' and one lock in each half.
    ''' </summary>
    Private Sub drawSingleHingedFullDoor(ByVal g As Graphics, rectf As RectangleF)
        With Me
            If .OverHeadWidth <= 210 Then
                Dim xx As Integer = (.Width / 2)
                Dim tWidth As Integer = (.Width - 4)
                Dim r As New Rectangle(2, 3, tWidth - 1, bottomLine - 2 - 1)
                If myLinearBrush IsNot Nothing Then myLinearBrush.Dispose()
                myLinearBrush = New Drawing.Drawing2D.LinearGradientBrush(r, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), Drawing.Drawing2D.LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, r, myLinearBrush)

                g.DrawLine(Pens.Black, xx, 2, xx, bottomLine)
                DrawLocker(g, xx + 5, 8, Me.DoorLock)
            Else
                Dim xx4 As Integer = (.Width / 4)
                Dim xx As Integer = (.Width / 2)
                Dim tWidth As Integer = (.Width - 4)
                Dim r As New Rectangle(2, 3, tWidth - 1, bottomLine - 2 - 1)
                If myLinearBrush IsNot Nothing Then myLinearBrush.Dispose()
                myLinearBrush = New Drawing.Drawing2D.LinearGradientBrush(r, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), Drawing.Drawing2D.LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, r, myLinearBrush)

                g.DrawLine(Pens.Black, xx4, 2, xx4, bottomLine)
                ' The centre line uses pn2 instead of black, which sets the meeting of the two
                ' door pairs apart from the quarter lines.
                g.DrawLine(pn2, xx, 2, xx, bottomLine)
                g.DrawLine(Pens.Black, xx + xx4, 2, xx + xx4, bottomLine)
                DrawLocker(g, xx4 + 5, 8, Me.DoorLock)
                DrawLocker(g, xx + xx4 + 5, 8, Me.DoorLock)
            End If

        End With
    End Sub

    ''' <summary>
    ''' One sliding panel covers the half named by Sliding, and the other half shows the open side
    ''' panel. An arrow on the panel points toward the open half.
    ''' </summary>
    Private Sub DrawSingleSidedSlidingDoor(ByVal g As Graphics, rectf As RectangleF)
        With Me
            DrawDoubleOpen(g)
            Dim xx As Integer = (.Width / 2)
            Dim tWidth As Integer = xx - 2
            Dim lWidth As Integer = tWidth
            If .Sliding = cStorage.SlidingDoorProud.Right Then
                Dim r As New Rectangle(xx + 1, 3, lWidth - 1, bottomLine - 2 - 1)
                If myLinearBrush IsNot Nothing Then myLinearBrush.Dispose()
                myLinearBrush = New Drawing.Drawing2D.LinearGradientBrush(r, Color.FromArgb(224, 224, 224), Color.FromArgb(74, 37, 0), Drawing.Drawing2D.LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, r, myLinearBrush)

                DrawLocker(g, xx + 5, 8, Me.DoorLock)
                ' For Width 240 and Height 80: bottomLine = 76, so the arrow is placed at (140,
                ' 56).
                g.DrawString("<=", ArrowFont, BlueBrush, New Point(xx + 20, bottomLine - 20))
            Else
                Dim r As New Rectangle(3, 3, lWidth - 1, bottomLine - 2 - 1)
                If myLinearBrush IsNot Nothing Then myLinearBrush.Dispose()
                myLinearBrush = New Drawing.Drawing2D.LinearGradientBrush(r, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), Drawing.Drawing2D.LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, r, myLinearBrush)

                ' Any Sliding value other than Right, including NA, takes this left-panel branch.
                DrawLocker(g, xx - 10, 8, Me.DoorLock)
                g.DrawString("=>", ArrowFont, BlueBrush, New Point(xx - 30, bottomLine - 20))
            End If

        End With
    End Sub
    ''' <summary>
    ''' Two panels fill the full width, and a two-tone seam at the centre shows which panel is in
    ''' front. The seam is pn2 at xx with Gainsboro at xx + 1 for Right, swapped for Left.
    ''' </summary>
    Private Sub DrawDoubleSlidingDoor(ByVal g As Graphics, rectf As RectangleF)
        With Me
            Dim xx As Integer = .Width / 2
            Dim tWidth As Integer = .Width - 4
            ' Only Right and Left are drawn. With Sliding NA nothing is painted here, which the
            ' Unit setter avoids by defaulting to Left.
            If .Sliding = cStorage.SlidingDoorProud.Right Then
                Dim r As New Rectangle(2, 3, tWidth - 1, bottomLine - 2 - 1)
                If myLinearBrush IsNot Nothing Then myLinearBrush.Dispose()
                myLinearBrush = New Drawing.Drawing2D.LinearGradientBrush(r, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), Drawing.Drawing2D.LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, r, myLinearBrush)

                g.DrawLine(pn2, xx, 2, xx, bottomLine)
                g.DrawLine(Pens.Gainsboro, xx + 1, 2, xx + 1, bottomLine)
                DrawLocker(g, xx + 5, 8, Me.DoorLock)
                g.DrawString("=>", ArrowFont, BlueBrush, New Point(xx - 40, bottomLine - 20))
                g.DrawString("<=", ArrowFont, BlueBrush, New Point(xx + 15, bottomLine - 20))
            ElseIf .Sliding = cStorage.SlidingDoorProud.Left Then
                Dim r As New Rectangle(2, 3, tWidth - 1, bottomLine - 2 - 1)
                If myLinearBrush IsNot Nothing Then myLinearBrush.Dispose()
                myLinearBrush = New Drawing.Drawing2D.LinearGradientBrush(r, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), Drawing.Drawing2D.LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, r, myLinearBrush)

                g.DrawLine(pn2, xx + 1, 2, xx + 1, bottomLine)
                g.DrawLine(Pens.Gainsboro, xx, 2, xx, bottomLine)
                DrawLocker(g, xx - 10, 8, Me.DoorLock)
                g.DrawString("=>", ArrowFont, BlueBrush, New Point(xx - 40, bottomLine - 20))
                g.DrawString("<=", ArrowFont, BlueBrush, New Point(xx + 15, bottomLine - 20))
            End If

        End With
    End Sub
    ''' <summary>
    ''' Fills the half named by OpenLocation in LightSlateGray and draws dashed lines for that
    ''' half's inner edges. The other half gets the side panel or nothing. A 2-pixel dark gray
    ''' divider is painted over the centre last.
    ''' </summary>
    Private Sub DrawDualSideOpen(ByVal g As Graphics, rectf As RectangleF)
        With Me
            Dim xx As Integer = (.Width / 2)

            Dim pn As New Pen(Brushes.Black, 1)
            pn.DashStyle = Drawing2D.DashStyle.Dash
            pn.DashCap = Drawing2D.DashCap.Flat

            ' Left fills x = 2..xx, and the three dashed segments meet at (xx - 20, bottomLine -
            ' 20), the same 20-pixel offset as the side panel's slant.
            If .OpenLocation = cStorage.OpenBoxLocation.Left Then
                FillPolygonShadow(g, New Point(2, 2), New Point(2, bottomLine), New Point(xx, bottomLine), New Point(xx, 2), Storage.StoragePaintComponents.LightSlateGray)

                g.DrawLine(pn, New Point(2, bottomLine - 20), New Point(xx - 20, bottomLine - 20))
                g.DrawLine(pn, New Point(xx - 20, bottomLine - 20), New Point(xx, bottomLine))
                g.DrawLine(pn, New Point(xx - 20, bottomLine - 20), New Point(xx - 20, 2))
            Else
                DrawDoubleOpen(g)

                FillPolygonShadow(g, New Point(xx, 2), New Point(xx, bottomLine), New Point(.Width - 2, bottomLine), New Point(.Width - 2, 2), Storage.StoragePaintComponents.LightSlateGray)

                g.DrawLine(pn, New Point(xx, bottomLine - 20), New Point(.Width - 20, bottomLine - 20))
                g.DrawLine(pn, New Point(.Width - 20, bottomLine - 20), New Point(.Width - 2, bottomLine))
                g.DrawLine(pn, New Point(.Width - 20, bottomLine - 20), New Point(.Width - 20, 2))
            End If

            ' The pen is released before the divider fill, which does not use it.
            pn.Dispose()
            FillPolygonShadow(g, New Point(xx - 1, 2), New Point(xx - 1, bottomLine), New Point(xx + 1, bottomLine), New Point(xx + 1, 2), Storage.StoragePaintComponents.DarkGray)
        End With
    End Sub
    ''' <summary>
    ''' The whole interior is first filled in LightSlateGray. A sliding door is then drawn over one
    ''' half, and dashed lines on the other half show the inner edges. An arrow points toward that
    ''' other half.
    ''' </summary>
    Private Sub drawDualSidedSlidingDoor(ByVal g As Graphics, rectf As RectangleF)
        Dim pn As New Pen(Brushes.Black, 1)
        pn.DashStyle = Drawing2D.DashStyle.Dash
        pn.DashCap = Drawing2D.DashCap.Flat
        With Me
            FillPolygonShadow(g, New Point(2, 2), New Point(.Width - 2, 2), New Point(.Width - 2, bottomLine), New Point(2, bottomLine), Storage.StoragePaintComponents.LightSlateGray)
            Dim xx As Integer = (.Width / 2)
            Dim tWidth As Integer = (xx - 2)
            Dim lWidth As Integer = tWidth
            If .Sliding = cStorage.SlidingDoorProud.Right Then
                Dim r As New Rectangle(xx + 1, 3, lWidth - 1, bottomLine - 2 - 1)
                If myLinearBrush IsNot Nothing Then myLinearBrush.Dispose()
                myLinearBrush = New Drawing.Drawing2D.LinearGradientBrush(r, Color.FromArgb(224, 224, 224), Color.FromArgb(74, 37, 0), Drawing.Drawing2D.LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, r, myLinearBrush)

                g.DrawLine(pn, New Point(2, bottomLine - 20), New Point(xx - 20, bottomLine - 20))
                g.DrawLine(pn, New Point(xx - 20, bottomLine - 20), New Point(xx, bottomLine))
                g.DrawLine(pn, New Point(xx - 20, bottomLine - 20), New Point(xx - 20, 2))
                ' A second dashed vertical 2 pixels left of the first gives the hidden edge a
                ' double line.
                g.DrawLine(pn, New Point(xx - 2 - 20, bottomLine - 20), New Point(xx - 2 - 20, 2))
                DrawLocker(g, xx + 5, 8, Me.DoorLock)
                g.DrawString("<=", ArrowFont, BlueBrush, New Point(xx + 20, bottomLine - 20))
            Else
                Dim r As New Rectangle(3, 3, lWidth - 1, bottomLine - 2 - 1)
                If myLinearBrush IsNot Nothing Then myLinearBrush.Dispose()
                myLinearBrush = New Drawing.Drawing2D.LinearGradientBrush(r, Color.FromArgb(74, 37, 0), Color.FromArgb(224, 224, 224), Drawing.Drawing2D.LinearGradientMode.Horizontal)
                DrawRectangleShadow(g, r, myLinearBrush)

                DrawLocker(g, xx - 10, 8, Me.DoorLock)
                g.DrawLine(pn, New Point(xx, bottomLine - 20), New Point(.Width - 20, bottomLine - 20))
                g.DrawLine(pn, New Point(.Width - 20, bottomLine - 20), New Point(.Width - 2, bottomLine))
                g.DrawLine(pn, New Point(.Width - 20, bottomLine - 20), New Point(.Width - 20, 2))
                ' Mirrors the right-hand case: the extra dashed vertical sits at xx + 3, just
                ' inside the open right half.
                g.DrawLine(pn, New Point(xx + 2 + 1, bottomLine - 20), New Point(xx + 2 + 1, 2))
                g.DrawString("=>", ArrowFont, BlueBrush, New Point(xx - 30, bottomLine - 20))
            End If
        End With
        pn.Dispose()
    End Sub
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics

        ' Must come first, since the frame fills below and every Draw helper use bottomLine.
        bottomLine = Me.Height - BottomThickness
        Dim str As String, strLock As String
        ' Width / 5 converts pixels back to inches, so a 120-pixel unit reads "24'' w". A width
        ' that is not a multiple of 5 prints a fraction.
        str = ConvertOverheadType_Oh_Str(Unit) & " 16'' h x " & Me.Width / 5 & "'' w"
        If DoorLock = cStorage.LockOptions.Locking Then
            strLock = "Lock"
        Else
            strLock = "No Lock"
        End If
        With Me
            ' The label box starts 5 pixels in and is 2 * BottomThickness shorter than the
            ' control, which keeps the text above the base strip.
            Dim rectf As RectangleF = New RectangleF(5, 5, .Width - 4, .Height - BottomThickness * 2)
            ' An unplaced unit shows only its label, in gold, with no frame or doors.
            If Placed Then
                g.DrawString(str, Font, txtBrush, rectf)
                ' A unit set at the back is shown only as a dashed outline 1 pixel inside the
                ' control's bounds, with the label from the line above.
                If SetAtBack Then
                    Dim p As New Pen(Brushes.Black)
                    p.DashStyle = Drawing2D.DashStyle.Dash
                    g.DrawRectangle(p, 0, 0, .Width - 1, .Height - 1)
                    p.Dispose()
                Else

                    Dim r As New Rectangle(0, 0, .Width, .Height)
                    ' The frame is drawn as four fills: a 2-pixel top bar, a 2-pixel left post, a
                    ' right post shifted left by ControlBoard, and the gray base strip from
                    ' bottomLine to the bottom edge.
                    FillPolygonShadow(g, New Point(0, 0), New Point(Me.Width, 0), New Point(Me.Width, 2), New Point(0, 2), Storage.StoragePaintComponents.DarkGray)
                    FillPolygonShadow(g, New Point(0, 2), New Point(2, 2), New Point(2, bottomLine), New Point(0, bottomLine), Storage.StoragePaintComponents.DarkGray)
                    FillPolygonShadow(g, New Point(.Width - 2 - ControlBoard, 2), New Point(.Width - ControlBoard, 2), New Point(.Width - ControlBoard, bottomLine), New Point(.Width - 2 - ControlBoard, bottomLine), Storage.StoragePaintComponents.DarkGray)
                    FillPolygonShadow(g, New Point(0, bottomLine), New Point(0, .Height - 1), New Point(.Width, .Height - 1), New Point(.Width, bottomLine), Storage.StoragePaintComponents.Gray)
                    If Me.FacingFront Then
                        FillPolygonShadow(g, New Point(2, 2), New Point(.Width - 2 - ControlBoard, 2), New Point(.Width - 2 - ControlBoard, bottomLine), New Point(2, bottomLine), Storage.StoragePaintComponents.Open)
                        FillPolygonShadow(g, New Point(.Width - CaseLeg - ControlBoard, 2), New Point(.Width - 2 - ControlBoard, 2), New Point(.Width - 2 - ControlBoard, bottomLine - 1), New Point(.Width - CaseLeg - ControlBoard, bottomLine - 20 - 1), Storage.StoragePaintComponents.Open)
                        g.DrawLine(Pens.Black, 2, bottomLine - 20 - 1, .Width - CaseLeg - ControlBoard, bottomLine - 20 - 1)
                        ' SingleSidedOpen has no case, so such a unit keeps just the open interior
                        ' drawn above.
                        Select Case Unit
                            Case OverheadStorageUnits.SingleSidedHingedDoor
                                DrawSingleSideHingedDoor(g, rectf)
                            Case OverheadStorageUnits.SingleSidedHingedDoor_FullHingedDoor
                                drawSingleHingedFullDoor(g, rectf)
                            Case OverheadStorageUnits.SingleSidedSlidingDoor
                                DrawSingleSidedSlidingDoor(g, rectf)
                            Case OverheadStorageUnits.SingleSidedSlidingDoor_DoubleSlidingDoor
                                DrawDoubleSlidingDoor(g, rectf)
                            Case OverheadStorageUnits.DualSidedOpen
                                DrawDualSideOpen(g, rectf)
                            Case OverheadStorageUnits.DualSidedSlidingDoors
                                drawDualSidedSlidingDoor(g, rectf)

                        End Select
                    Else
                        ' Seen from behind, the interior is one LightSlateGray panel, and no doors
                        ' are drawn.
                        FillPolygonShadow(g, New Point(2, 2), New Point(.Width - 2 - 1, 2), New Point(.Width - 2 - 1, bottomLine - 1), New Point(2, bottomLine - 1), Storage.StoragePaintComponents.LightSlateGray)

                    End If

                    ' The label is drawn again after all fills so it stays on top of the doors.
                    ' Selection and hover overlays come last so they cover everything else.
                    g.DrawString(str, Font, txtBrush, rectf)
                    If SelectCase Then OnSelected(g)
                    If MouseOnCase Then OnCase(g)
                End If

            Else
                g.DrawString(str, Font, Brushes.Gold, rectf)
            End If

        End With
    End Sub

#End Region
End Class
