''' <summary>
''' Every routine checks the layer first, so creating an existing layer and freezing or thawing a
''' missing one do nothing.
''' </summary>
Public Class LayerManager

    ''' <summary>
    ''' These names are public and mutable. Changing one redirects all of its create, freeze and
    ''' thaw routines.
    ''' </summary>
    Public Shared pp2dLayerName As  String = "ps2D"
    Public Shared pp2dLayerDesc As String = "ProjectSymbols 2D symbols"

    Public Shared pp3dLayerName As String = "ps3D"
    Public Shared pp3dLayerDesc As String = "ProjectSymbols 3D symbols"

    Public Shared Sub create2dLayer()
        If Not LayerToolsMethods.existLayer(pp2dLayerName) Then  ' checks layers for a layer call this.  
            ' Colour index, linetype and description apply only when the layer is first created.
            ' An existing layer keeps its own settings.
            LayerToolsMethods.createLayer(pp2dLayerName, 2, "Continuous", pp2dLayerDesc)
        End If
    End Sub

    Public Shared Sub create3dLayer()
        If Not LayerToolsMethods.existLayer(pp3dLayerName) Then  ' checks layers for a layer call this.  
            LayerToolsMethods.createLayer(pp3dLayerName, 3, "Continuous", pp3dLayerDesc)
        End If
    End Sub

    Public Shared Sub freeze2dLayer()
        If LayerToolsMethods.existLayer(pp2dLayerName) Then  ' checks layers for a layer call this.  
            LayerToolsMethods.layerFreeze(pp2dLayerName)
        End If
    End Sub


    Public Shared Sub freeze3dLayer()
        If LayerToolsMethods.existLayer(pp3dLayerName) Then  ' checks layers for a layer call this.  
            LayerToolsMethods.layerFreeze(pp3dLayerName)
        End If
    End Sub


    Public Shared Sub thaw2dLayer()
        If LayerToolsMethods.existLayer(pp2dLayerName) Then  ' checks layers for a layer call this.  
            LayerToolsMethods.layerThaw(pp2dLayerName)
        End If

    End Sub

    Public Shared Sub thaw3dLayer()
        If LayerToolsMethods.existLayer(pp3dLayerName) Then  ' checks layers for a layer call this.  
            LayerToolsMethods.layerThaw(pp3dLayerName)
        End If

    End Sub

End Class
