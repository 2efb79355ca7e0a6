''' <summary>
''' An empty class that declares no members.
''' </summary>
Public Class PanelPlaceholder

End Class
