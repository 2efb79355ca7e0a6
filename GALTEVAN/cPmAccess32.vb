' Binds CheckAccessCodeVB in pmAccess.dll to a shared method taking an integer.
Imports System.Runtime.InteropServices

Public Class cPmAccess32
    <DllImport("pmAccess.dll", EntryPoint:="CheckAccessCodeVB")> _
    Public Shared Function CheckAccessCodeVB(ByVal _programCode As Integer) As Integer
    End Function
End Class
