' Hooks the assembly into AutoCAD's extension-application load and unload calls, both left empty.
Imports Autodesk.AutoCAD.Runtime

Namespace GALTEVAN19
Public Class MyPlugin
    Implements IExtensionApplication

    Public Sub Initialize() Implements IExtensionApplication.Initialize
    End Sub

    Public Sub Terminate() Implements IExtensionApplication.Terminate
    End Sub
End Class
End Namespace
