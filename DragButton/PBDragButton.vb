''' <summary>
''' A draggable tile control that records where it was placed and how it looks, and reports mouse
''' activity as if it all came from one surface. Mouse, resize and paint events from the control,
''' from its child border lines lnTop, lnBottom, lnLeft and lnRight, and from the status picture
''' picOption are re-raised through the class's own events, so a host can follow a drag whichever
''' part is under the pointer. Most placement state is plain storage. Placeable and Complete also
''' change the back color, the background picture and the status image, and Complete reads Placed at
''' the moment it is set. Painting raises Paint first and then draws the centered caption.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(PBDragButton), "dragbutton.bmp")> _
Public Class PBDragButton

    ''' <summary>
    ''' The counters, the level array and the two option strings are public fields with no logic in
    ''' this class; they hold whatever the host assigns, and TileON_Level stays Nothing until an
    ''' array is assigned.
    ''' </summary>
    Public TileON_Counter As Integer
    Public GTable_Counter As Integer
    Public TileON_Level As Integer()
    Public TileOptions As String
    Public TileOptionDescriptions As String

    ''' <summary>
    ''' Each tile gets a new sifData as it is constructed.
    ''' </summary>
    Public sifData As PBComm.cSifDataStructure.SIFDataStructure = New PBComm.cSifDataStructure.SIFDataStructure

    ''' <summary>
    ''' These declarations hide the inherited events of the same names, so a handler attached
    ''' through a PBDragButton reference receives what the handlers below raise, from the tile
    ''' itself and from its child parts alike.
    ''' </summary>
    Public Event MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
    Public Event MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
    Public Event MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)

    Public Event MouseLeave(ByVal sender As Object, ByVal e As EventArgs)

    Public Event Resize(ByVal sender As Object, ByVal e As EventArgs)
    Public Event Paint(ByVal sender As Object, ByVal e As PaintEventArgs)

    ''' <summary>
    ''' Placeable uses these values to choose the tile's back color and whether the background
    ''' picture is cleared.
    ''' </summary>
    Public Enum PlacementConstants
        Place_Default = 0
        Place_NotOK = 1
        Place_OK = 2
    End Enum

    ''' <summary>
    ''' PanelLocation and PlacedLocation store these values; nothing in this class acts on them.
    ''' </summary>
    Public Enum PanelLocations
        None_TL = 0
        Outside = 1
        Inside = 2
    End Enum


#Region "Private properties"
    ''' <summary>
    ''' These fields back the public properties one to one; Tile_StackOnLevelSTR is filled only by
    ''' the StackOnLevel setter and stays Nothing until that setter first runs.
    ''' </summary>
    Private Tile_Index As Int16
    Private Tile_Caption As String

    Private Tile_ACAD_Color As String
    Private Tile_StackOnLevel As Int16
    Private Tile_Level As Int16
    Private Tile_PartNumber As String
    Private Tile_Placed As Boolean
    Private Tile_PlaceLeft As Integer
    Private Tile_PlaceTop As Integer
    Private Tile_PlaceLevel As Int16
    Private Tile_PlaceLocation As PanelLocations
    Private Tile_Location As PanelLocations
    Private Tile_Placeable As PlacementConstants

    Private Tile_Placed_Location As System.Drawing.Point
    Private Tile_Color As Color
    Private Tile_Image As Image
    Private Tile_StackOnLevelSTR As String
    Private Tile_Bottom As Integer
    Private Tile_ForeColor As Color
    Private Tile_complete As Boolean
#End Region

#Region "Global properties"

    ''' <summary>
    ''' Browsable(False) keeps this property and the others marked with it out of the designer's
    ''' property grid.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property Complete() As Boolean
        Get
            Return Tile_complete
        End Get
        Set(ByVal value As Boolean)
            Tile_complete = value
            ' The image depends on Placed at the moment Complete is set, so Placed must be set
            ' first: changing Placed afterwards does not update picOption. An unplaced tile always
            ' gets no status image, whatever the value.
            If Placed Then
                If Not value Then
                    picOption.Image = My.Resources.Incomplete
                Else
                    picOption.Image = My.Resources.Complete
                End If

            Else
                picOption.Image = Nothing

            End If
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property Placeable() As PlacementConstants
        Get
            Return Tile_Placeable
        End Get
        Set(ByVal value As PlacementConstants)
            Tile_Placeable = value
            ' Place_NotOK and Place_OK show light red or light green and clear the background
            ' picture; RGB packs red in the low byte, the layout FromOle reads. Place_Default
            ' restores ButtonColor but not the picture, so after a red or green state the tile
            ' stays without a picture until Picture is set again.
            Select Case value
                Case PlacementConstants.Place_Default
                    Me.BackColor = ButtonColor
                Case PlacementConstants.Place_NotOK
                    Me.BackColor = ColorTranslator.FromOle(RGB(255, 128, 128))
                    Me.Picture = Nothing
                Case PlacementConstants.Place_OK
                    Me.BackColor = ColorTranslator.FromOle(RGB(128, 255, 128))
                    Me.Picture = Nothing
            End Select
        End Set
    End Property


    ''' <summary>
    ''' The image is kept in its own field and mirrored into BackgroundImage, so setting Picture to
    ''' Nothing, as Placeable does, also removes the displayed image.
    ''' </summary>
    Public Property Picture() As Image
        Get
            Return Tile_Image
        End Get
        Set(ByVal value As Image)
            Tile_Image = value
            Me.BackgroundImage = value
        End Set
    End Property

    ''' <summary>
    ''' Placeable's Place_Default case reads this color back; if it was never set, that case assigns
    ''' Color.Empty, which makes the control fall back to its default back color.
    ''' </summary>
    Public Property ButtonColor() As Color
        Get
            Return Tile_Color
        End Get
        Set(ByVal value As Color)
            Tile_Color = value
            Me.BackColor = value
        End Set
    End Property

    ''' <summary>
    ''' PanelLocation and PlacedLocation use separate fields, and setting one never changes the
    ''' other.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property PanelLocation() As PanelLocations
        Get

            Return Tile_Location
        End Get
        Set(ByVal value As PanelLocations)

            Tile_Location = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property PlacedLocation() As PanelLocations
        Get
            Return Tile_PlaceLocation
        End Get
        Set(ByVal value As PanelLocations)
            Tile_PlaceLocation = value
        End Set
    End Property

    Public Property Index() As Int16
        Get
            Return Tile_Index
        End Get
        Set(ByVal value As Int16)
            Tile_Index = value
        End Set
    End Property

    Public Property Caption() As String
        Get
            Return Tile_Caption
        End Get
        Set(ByVal value As String)
            Tile_Caption = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property ACADColor() As String
        Get
            Return Tile_ACAD_Color
        End Get
        Set(ByVal value As String)
            Tile_ACAD_Color = value
        End Set
    End Property


    ''' <summary>
    ''' For example, 0 sets tStackOnLevelSTR to "Base" and 2 sets it to "Add-On 2"; any nonzero
    ''' value, negatives included, takes the Add-On form.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property StackOnLevel() As Int16
        Get
            Return Tile_StackOnLevel
        End Get
        Set(ByVal value As Int16)
            If value = 0 Then
                Tile_StackOnLevelSTR = "Base"
            Else
                Tile_StackOnLevelSTR = "Add-On " & CStr(value)
            End If
            Tile_StackOnLevel = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property tStackOnLevelSTR() As String
        Get
            Return Tile_StackOnLevelSTR
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property Level() As Int16
        Get
            Return Tile_Level
        End Get
        Set(ByVal value As Int16)
            Tile_Level = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property PlacedLevel() As Int16
        Get
            Return Tile_PlaceLevel
        End Get
        Set(ByVal value As Int16)
            Tile_PlaceLevel = value
        End Set
    End Property


    <System.ComponentModel.Browsable(False)> _
    Public Property PartNumber() As String
        Get
            Return Tile_PartNumber
        End Get
        Set(ByVal value As String)
            Tile_PartNumber = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property Placed() As Boolean
        Get
            Return Tile_Placed
        End Get
        Set(ByVal value As Boolean)
            Tile_Placed = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property PlacedLeft() As Integer
        Get
            Return Tile_PlaceLeft
        End Get
        Set(ByVal value As Integer)
            Tile_PlaceLeft = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property PlacedTop() As Integer
        Get
            Return Tile_PlaceTop
        End Get
        Set(ByVal value As Integer)
            Tile_PlaceTop = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property TileBottom() As Integer
        Get
            Return Tile_Bottom
        End Get
        Set(ByVal value As Integer)
            Tile_Bottom = value
        End Set
    End Property


    ''' <summary>
    ''' The color is kept only in Tile_ForeColor and never passed to the base control, so child
    ''' controls do not pick it up and the getter returns Color.Empty until it is set. RenderText
    ''' reads it through this property.
    ''' </summary>
    Public Overrides Property ForeColor() As Color
        Get
            Return Tile_ForeColor
        End Get
        Set(ByVal value As Color)
            Tile_ForeColor = value
        End Set
    End Property

#End Region

#Region "Events"
    ''' <summary>
    ''' The border lines and picOption are separate controls inside the tile, so presses on them
    ''' never reach the tile's own handlers. Each one is re-raised here with sender set to the tile.
    ''' The coordinates in e stay relative to the child that was hit, not to the tile.
    ''' </summary>
    Private Sub lnBottom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lnBottom.MouseDown
        sender = Me
        RaiseEvent MouseDown(sender, e)
    End Sub

    Private Sub lnLeft_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lnLeft.MouseDown
        sender = Me
        RaiseEvent MouseDown(sender, e)
    End Sub

    Private Sub lnRight_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lnRight.MouseDown
        sender = Me
        RaiseEvent MouseDown(sender, e)
    End Sub

    Private Sub lnTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lnTop.MouseDown
        sender = Me
        RaiseEvent MouseDown(sender, e)
    End Sub

    Private Sub picOption_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picOption.MouseDown
        sender = Me
        RaiseEvent MouseDown(sender, e)

    End Sub

    Private Sub picOption_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles picOption.MouseLeave
        sender = Me
        RaiseEvent MouseLeave(sender, e)
    End Sub

    Private Sub lnBottom_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnBottom.MouseLeave
        sender = Me
        RaiseEvent MouseLeave(sender, e)
    End Sub

    Private Sub lnBottom_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lnBottom.MouseMove
        sender = Me
        RaiseEvent MouseMove(sender, e)
    End Sub

    Private Sub lnLeft_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnLeft.MouseLeave
        sender = Me
        RaiseEvent MouseLeave(sender, e)
    End Sub

    Private Sub lnLeft_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lnLeft.MouseMove
        sender = Me
        RaiseEvent MouseMove(sender, e)
    End Sub

    Private Sub lnRight_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnRight.MouseLeave
        sender = Me
        RaiseEvent MouseLeave(sender, e)
    End Sub

    Private Sub lnRight_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lnRight.MouseMove
        sender = Me
        RaiseEvent MouseMove(sender, e)
    End Sub

    Private Sub lnTop_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnTop.MouseLeave
        sender = Me
        RaiseEvent MouseLeave(sender, e)
    End Sub

    Private Sub lnTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lnTop.MouseMove
        sender = Me
        RaiseEvent MouseMove(sender, e)
    End Sub

    Private Sub picOption_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picOption.MouseMove
        sender = Me
        RaiseEvent MouseMove(sender, e)
    End Sub

    Private Sub lnBottom_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lnBottom.MouseUp
        sender = Me
        RaiseEvent MouseUp(sender, e)
    End Sub

    Private Sub lnLeft_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lnLeft.MouseUp
        sender = Me
        RaiseEvent MouseUp(sender, e)
    End Sub

    Private Sub lnRight_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lnRight.MouseUp
        sender = Me
        RaiseEvent MouseUp(sender, e)
    End Sub

    Private Sub lnTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lnTop.MouseUp
        sender = Me
        RaiseEvent MouseUp(sender, e)
    End Sub

    Private Sub picOption_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picOption.MouseUp
        sender = Me
        RaiseEvent MouseUp(sender, e)
    End Sub

    ''' <summary>
    ''' Events raised by the base control already carry the tile as sender, so this assignment
    ''' changes nothing, and the handlers below pass sender through unchanged.
    ''' </summary>
    Public Sub TileButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        sender = Me
        RaiseEvent MouseDown(sender, e)
    End Sub

    Public Sub TileButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        RaiseEvent MouseUp(sender, e)
    End Sub

    Public Sub TileButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        RaiseEvent MouseMove(sender, e)
    End Sub

    Public Sub TileButton_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        RaiseEvent Resize(sender, e)
    End Sub

    Public Sub TileButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        RaiseEvent MouseLeave(sender, e)
    End Sub

    Public Sub Tilebutton_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Host handlers run before the caption is drawn, so anything they paint lies under the
        ' text.
        RaiseEvent Paint(sender, e)

        RenderText(e)
    End Sub


#End Region


    ''' <summary>
    ''' MeasureString measures with GDI+ while TextRenderer draws with GDI, so the box is only about
    ''' the size of the drawn text. TextFormatFlags.Default draws from the box's top left.
    ''' </summary>
    Public Sub RenderText(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim textSize As New SizeF()
        textSize = e.Graphics.MeasureString(Caption, Font)
        Dim textWidth As Integer = CInt(textSize.Width)
        Dim textHeight As Integer = CInt(textSize.Height)

        Dim flags As TextFormatFlags = TextFormatFlags.Default
        ' The caption is centered in the tile. With Width 151 and a text width of 51, x = (151 -
        ' 51) / 2 = 50. CInt rounds halves to even, so 50.5 becomes 50. Text wider than the tile
        ' gets a negative x and is clipped on both sides.
        ' An unset ForeColor (Color.Empty) is drawn black, as Windows draws it; Mono would draw it
        ' transparent.
        Dim textColor As Color = If(ForeColor.IsEmpty, Color.Black, ForeColor)
        TextRenderer.DrawText(e.Graphics, Caption, Font, New Rectangle(CInt((Width - textWidth) / 2), CInt((Height - textHeight) / 2), textWidth, textHeight), textColor, flags)
    End Sub

    ''' <summary>
    ''' The parameters left and top hide the Left and Top properties, because Visual Basic names
    ''' ignore case, so Me. is needed. The tile moves in two steps, and its location is set twice.
    ''' </summary>
    Public Sub TileMove(left As Integer, top As Integer)

        Me.Left = left
        Me.Top = top

    End Sub

End Class
