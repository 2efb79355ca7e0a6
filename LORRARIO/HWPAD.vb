' Defines a drag-button tile control whose height and type set its on-screen size, button color,
' CAD color and caption. Setting TileHeight resizes the control. Setting Type picks a color and
' tag, disables back-side types, and rebuilds the caption from both the type and the current
' height. IsBasePad classifies a tile from its height, type and Level. Hovering over the option
' picture builds a tooltip from the option table of the matching cTile slot, one padded row per
' option, through mComm.OptionsOnToolTip.
Imports System.ComponentModel

Public Class HWPAD
    Inherits DragButton.PBDragButton
    ''' <summary>
    ''' Each value is twice the inch count in its name and becomes the control's Height in pixels,
    ''' e.g. height_32in = 64; height_0in is 1 rather than 0.
    ''' </summary>
    Enum TileHeights

        height_0in = 1
        Height_10in = 20
        Height_16in = 32 'Height_16in
        height_24in = 48
        height_32in = 64

        height_42in = 84
        height_48in = 96

        height_58in = 116
        height_64in = 128

        height_74in = 148
        height_80in = 160
    End Enum

    Enum TileTypes
        None_PT = 0
        Acoustic = 1
        Fabric = 2
        Glazed_Back_DblClr = 3
        Glazed_Back_DblBrz = 4
        Glazed_Back_DblFro = 5
        Glazed_DblBronzed = 6
        Glazed_DblClear = 7
        Glazed_DblFrosted = 8
        Markerboard = 9
        Open_PT_Back = 10
        Open_PT = 11
        Painted = 12
        Paper_Mngt = 13
        Fabric_Slat = 14
        Ported_Acoustic_Cbo3 = 15
        Ported_Acoustic_Cbo6 = 16
        Ported_Acoustic_Comm = 17
        Ported_Acoustic_Pow3 = 18
        Ported_Acoustic_Pow6 = 19
        Ported_Fabric_Cbo3 = 20
        Ported_Fabric_Cbo6 = 21
        Ported_Fabric_Comm = 22
        Ported_Fabric_Pow3 = 23
        Ported_Fabric_Pow6 = 24
        Ported_Painted_Cbo3 = 25
        Ported_Painted_Cbo6 = 26
        Ported_Painted_Comm = 27
        Ported_Painted_Pow3 = 28
        Ported_Painted_Pow6 = 29
        Ported_Tackable_Cbo3 = 30
        Ported_Tackable_Cbo6 = 31
        Ported_Tackable_Comm = 32
        Ported_Tackable_Pow3 = 33
        Ported_Tackable_Pow6 = 34
        Ported_Wood_Cbo3 = 35
        Ported_Wood_Cbo6 = 36
        Ported_Wood_Comm = 37
        Ported_Wood_Pow3 = 38
        Ported_Wood_Pow6 = 39
        Fabric_Hard = 40
        Wood = 41

        Wood_Matched = 42
        Wood_Matched_Top = 43

        Ported_Painted = 44
        Ported_Fabric = 45
        Ported_Acoustic = 46
        Ported_Tackable = 47
        Ported_Wood = 48

        Translucent = 49
        Perforated = 50
        Scrim = 51

        Special = 52
        Glazed_EnglishReeded = 53
        Glazed_ChecksMix = 54
        Glazed_VerticalMoire = 55
        Glazed_Back_Egl = 56
        Glazed_Back_Chk = 57
        Glazed_Back_Vtc = 58
        Glazed_Back_SnglClr = 59
        Glazed_Back_SnglBrz = 60
        Glazed_Back_SnglFro = 61
        Glazed_SnglBronzed = 62
        Glazed_SnglClear = 63
        Glazed_SnglFrosted = 64
        Off_Mdl_Fabric = 65
        Off_Mdl_Acoustic = 66
        Off_Mdl_Painted = 67
        Off_Mdl_Wood = 68
        Off_Mdl_Translucent = 69
        Off_Mdl_Perforated = 70
        Slat = 71
        Utility_Bay_Slat = 72
        Utility_Bay_Acoustic = 73
        MonoCore = 74
        Technolegy_Fab = 75
        Technolegy_Slat = 76
        Monolithic_Removable = 77
        Wood_Sets = 78

    End Enum

    ''' <summary>
    ''' The attributes of a .msb symbol, numbered as Save_MSB writes them (1 to 11).
    ''' </summary>
    Enum Attributes
        PartNumber = 1
        Quantity = 2
        InstallText = 3
        Enhancement1 = 4
        Enhancement2 = 5
        Enhancement3 = 6
        Enhancement4 = 7
        PANEL_TYPE_PATH = 8
        PANEL_NOTE_1 = 9
        PANEL_NOTE_2 = 10
        PANEL_NOTE_3 = 11
    End Enum

    Public PriceLine As PBComm.cPriceLineInfoStructure.PriceLine 'v5.3.4.5
    ''' <summary>
    ''' The Type setter forces this to False for the back-side types Open_PT_Back,
    ''' Glazed_Back_DblClr and Glazed_Back_SnglClr.
    ''' </summary>
    Public PanelInKit As Boolean
    Public PanelOnceInkit As Boolean
    Public TileStructural As Boolean
    Private Tile_ToolTipText As String

    Private Tile_Height As TileHeights
    Private Tile_Type As TileTypes
    Private Tile_PlaceType As TileTypes
    Private Tile_FullHeight As Boolean
    Private Panel_LoadBar As Boolean


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Property TileHeight() As TileHeights
        Get
            Return Tile_Height
        End Get
        Set(ByVal Value As TileHeights)
            Tile_Height = Value
            ' The enum value becomes the control height on every set. The caption is not refreshed
            ' here, so set Type after TileHeight to get a caption for the new height.
            Me.Height = Value
        End Set
    End Property

    <Browsable(False)> Public ReadOnly Property HeightSTR() As String
        Get
            ' Browsable(False) keeps this computed text out of the designer's property grid.
            HeightSTR = LORRARIO.mTileInfo.ConvertTileHeight_TH_STR(Tile_Height)


        End Get
    End Property

    ''' <summary>
    ''' A 32in tile is a base pad unless it is a Markerboard above level 1; a Markerboard at Level 2
    ''' gives False. Every height from 42in to 80in is a base pad. Heights 0, 10, 16 and 24in reach
    ''' no Return, so they yield the Boolean default, False.
    ''' </summary>
    Public Function IsBasePad() As Boolean
        If TileHeight = TileHeights.height_32in Then 'Dry, Pistol, WB,PT
            If Me.Type = TileTypes.Markerboard Then
                If Level <= 1 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return True 'Dry, Pistol, PT
            End If
        ElseIf TileHeight = TileHeights.height_42in Or TileHeight = TileHeights.height_48in Or TileHeight = TileHeights.height_58in Or TileHeight = TileHeights.height_64in Or TileHeight = TileHeights.height_74in Or TileHeight = TileHeights.height_80in Then
            Return True 'All GPW, PT, MW Heights
        End If

    End Function

    Public Property Type() As TileTypes
        Get
            Return Tile_Type
        End Get
        Set(ByVal Value As TileTypes)
            Tile_Type = Value
            ' Types in no Case, such as the ported, bronzed, frosted and wood-matched types, keep
            ' their previous ButtonColor and Tag, but the ACAD color and caption below are still
            ' recomputed.
            Select Case Tile_Type
                Case TileTypes.None_PT : Me.ButtonColor = cColor.tileColorNone : Me.Tag = ""
                ' Only this fabric-like group gets the Tag "Fabric"; every other listed type gets
                ' an empty Tag.
                Case TileTypes.Fabric, TileTypes.Fabric_Hard, _
                TileTypes.Fabric_Slat, TileTypes.Acoustic, TileTypes.Off_Mdl_Fabric, _
                TileTypes.Off_Mdl_Acoustic, TileTypes.Technolegy_Fab, TileTypes.Monolithic_Removable, TileTypes.MonoCore : Me.ButtonColor = cColor.tileColorFabric : Me.Tag = "Fabric"
                Case TileTypes.Markerboard : Me.ButtonColor = cColor.tileColorWhiteboard : Me.Tag = ""
                Case TileTypes.Open_PT : Me.ButtonColor = cColor.tileColorOpen : Me.Tag = ""
                ' Back-side types also lose their part number, stop taking input, and are taken
                ' out of the kit.
                Case TileTypes.Open_PT_Back : Me.ButtonColor = cColor.tileColorOpen : Me.Tag = "" : Me.PartNumber = "" : Me.Enabled = False : Me.PanelInKit = False
                Case TileTypes.Painted, TileTypes.Off_Mdl_Painted : Me.ButtonColor = cColor.tileColorPerforated : Me.Tag = ""
                Case TileTypes.Glazed_DblClear, TileTypes.Glazed_SnglClear : Me.ButtonColor = cColor.tileColorGlazed : Me.Tag = ""
                Case TileTypes.Glazed_Back_DblClr, TileTypes.Glazed_Back_SnglClr : Me.ButtonColor = cColor.tileColorGlazed : Me.Tag = "" : Me.PartNumber = "" : Me.Enabled = False : Me.PanelInKit = False
                Case TileTypes.Wood, TileTypes.Off_Mdl_Wood, TileTypes.Wood_Sets : Me.ButtonColor = cColor.tileColorWood : Me.Tag = ""
                Case TileTypes.Translucent, TileTypes.Off_Mdl_Translucent : Me.ButtonColor = cColor.tileColorGlazed : Me.Tag = ""
                Case TileTypes.Slat, TileTypes.Technolegy_Slat, TileTypes.Perforated, TileTypes.Off_Mdl_Perforated : Me.ButtonColor = cColor.tileColorSteel : Me.Tag = ""
                Case TileTypes.Scrim : Me.ButtonColor = cColor.tileColorOpen : Me.Tag = ""
                Case TileTypes.Special : Me.ButtonColor = cColor.tileColorSpecial : Me.Tag = ""
            End Select

            ' This must follow the Select, because the ACAD color is looked up from whichever
            ' ButtonColor is now set; the caption uses both Type and the current TileHeight.
            Me.ACADColor = cColor.FindACAD_Color(Me.ButtonColor)
            Me.Caption = TypeSTR

        End Set

    End Property

    <Browsable(False)> _
    Public Property Placed_Type() As TileTypes
        Get
            Return Tile_PlaceType
        End Get
        Set(ByVal Value As TileTypes)
            Tile_PlaceType = Value
        End Set
    End Property

    <Browsable(False)> Public ReadOnly Property TypeSTR() As String
        Get
            TypeSTR = LORRARIO.mTileInfo.FindPadType_Index_Str(Me.Type, Me.TileHeight)


        End Get
    End Property

    Private Sub picOption_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOption.MouseHover
        Dim i As Integer
        Dim j As Integer
        Dim sTip As String
        Dim sJoin As String
        If Me.TileON_Counter > 0 Then
            ToolTip.ToolTipTitle = Me.PartNumber
            sTip = Nothing
            ' The header row passes counter 1 so it is always formatted, and it gets the same
            ' 15-column padding as the option rows below it.
            sJoin = LORRARIO.mComm.OptionsOnToolTip(1, "Option", "Description")
            sJoin = sJoin & "-----------------------------------------------------"
            ' The text starts with sifData.PD and a blank line, then the header and dash rule,
            ' then one row per option.
            sTip = sifData.PD & vbCr & vbCr
            sTip = sTip & sJoin & vbCr

            ' Group and level counts come from the global cTile entry at this control's Index, not
            ' from Me, so the control must be stored in cTile at that index. j walks the groups
            ' and i the levels of each group, indexing ONs and ODs as (group, level).
            For j = 1 To cTile(Me.Index).GTable_Counter
                For i = 1 To cTile(Me.Index).TileON_Level(j)
                    sTip = sTip & LORRARIO.mComm.OptionsOnToolTip(Me.TileON_Counter, sifData.ONs(j, i), sifData.ODs(j, i))

                Next
            Next

            ToolTip.SetToolTip(sender, sTip)

        Else

            ToolTip.SetToolTip(sender, "")

        End If
    End Sub


    Private Sub HWPAD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
