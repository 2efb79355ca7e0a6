''' <summary>Takes the close box from a window, so that it closes only through its own buttons.</summary>
Public Class cDisableCloseButton

    ''' <summary>Removes the close box of the form whose handle is given.</summary>
    Public Sub DisableCloseButton(ByVal hWnd As IntPtr)
        Dim frm As Form = TryCast(Control.FromHandle(hWnd), Form)
        If frm IsNot Nothing Then frm.ControlBox = False
    End Sub

End Class
