Namespace Global

    ''' <summary>
    ''' The insert tile of the panel builder. It stands in the global namespace because the form
    ''' imports it as U2PAD and reads TileTypes unqualified.
    ''' </summary>
    Public Class U2PAD
        Inherits DragButton.PBDragButton

        Public PriceLine As PBComm.cPriceLineInfoStructure.PriceLine
        Public MarkerBoard_Tray As String = ""
        Public PlacedType As TileTypes
        Private Tile_Height As PPU2.cU2Panel.PanelHeights
        Private Tile_Type As TileTypes

        ''' <summary>
        ''' Numbers are stored in .pty files, so each member keeps its value.
        ''' </summary>
        Public Enum TileTypes As Integer
            None_PT = 0
            Fabric_Upper
            Fabric_Base
            Grasscloth_Upper
            Grasscloth_Base
            Laminate_Upper
            Laminate_Base
            Markerboard_Upper
            Special_Upper
            Special_Base
            Translucent_Upper
            Translucent_Base
            WallCovering_Upper
            WallCovering_Base
            Wood_Upper
            Wood_Base
        End Enum

        ''' <summary>
        ''' Lideo is no level; Level_1 is the lowest slot of a face.
        ''' </summary>
        Public Enum TileLevels As Integer
            Lideo = 0
            Level_1
            Level_2
            Level_3
            Level_4
            Level_5
            Level_6
            Level_7
            Level_8
            Level_9
        End Enum

        Public Sub New()
            MyBase.New()
            ' A tile fills the width of a 104-pixel face, one pixel in from its left edge.
            Width = 102
            TileHeight = PPU2.cU2Panel.PanelHeights.PH_8
        End Sub

        ''' <summary>
        ''' The height value is the tile height in pixels (PH_16 is 30), so it also resizes the tile.
        ''' </summary>
        Public Property TileHeight() As PPU2.cU2Panel.PanelHeights
            Get
                Return Tile_Height
            End Get
            Set(ByVal value As PPU2.cU2Panel.PanelHeights)
                Tile_Height = value
                Height = value
            End Set
        End Property

        ''' <summary>
        ''' Sets the colour, the Tag ("Fabric" for the types whose colour can be edited), the
        ''' caption and the drawing colour of the type.
        ''' </summary>
        Public Property Type() As TileTypes
            Get
                Return Tile_Type
            End Get
            Set(ByVal value As TileTypes)
                Select Case value
                    Case TileTypes.Fabric_Upper, TileTypes.Fabric_Base, TileTypes.WallCovering_Upper, TileTypes.WallCovering_Base
                        ButtonColor = PPU2.mDeclare.cColor.tileColorFabric
                        Tag = "Fabric"
                    Case TileTypes.Grasscloth_Upper, TileTypes.Grasscloth_Base
                        ButtonColor = PPU2.mDeclare.cColor.tileColorGrasscloth
                        Tag = ""
                    Case TileTypes.Laminate_Upper, TileTypes.Laminate_Base, TileTypes.Wood_Upper, TileTypes.Wood_Base
                        ButtonColor = PPU2.mDeclare.cColor.panelColorLaminate
                        Tag = ""
                    Case TileTypes.Markerboard_Upper
                        ButtonColor = PPU2.mDeclare.cColor.tileColorWhiteboard
                        Tag = ""
                    Case TileTypes.Special_Upper, TileTypes.Special_Base
                        ButtonColor = PPU2.mDeclare.cColor.tileColorSpecial
                        Tag = ""
                    Case TileTypes.Translucent_Upper, TileTypes.Translucent_Base
                        ButtonColor = PPU2.mDeclare.cColor.tileColorGlazed
                        Tag = ""
                    Case Else
                        ButtonColor = PPU2.mDeclare.cColor.tileColorNone
                        Tag = ""
                End Select
                Tile_Type = value
                Caption = Replace(value.ToString, "_", " ")
                ACADColor = PPU2.mDeclare.cColor.FindACAD_Color(ButtonColor)
            End Set
        End Property

    End Class

End Namespace
