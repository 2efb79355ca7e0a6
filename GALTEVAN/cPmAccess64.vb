' Binds the same export in pmAccess64.dll with an identical signature.
Imports System.Runtime.InteropServices

Public Class cPmAccess64
    <DllImport("pmAccess64.dll", EntryPoint:="CheckAccessCodeVB")> _
    Public Shared Function CheckAccessCodeVB(ByVal _programCode As Integer) As Integer
    End Function
End Class
