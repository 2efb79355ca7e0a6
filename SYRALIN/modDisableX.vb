''' <summary>
''' Removes the last entry of a form's window system menu, normally Close, and redraws the menu bar
''' so the title-bar close button stops working for that form.
''' </summary>
Module modDisableX

  Public Declare Function GetSystemMenu Lib "user32" (ByVal hwnd As Integer, ByVal bRevert As Integer) As Integer
    Public Declare Function GetMenuItemCount Lib "user32" (ByVal hMenu As Integer) As Integer
    Public Declare Function RemoveMenu Lib "user32" (ByVal hMenu As Integer, ByVal nPosition As Integer, ByVal wFlags As Integer) As Integer
    Public Declare Function DrawMenuBar Lib "user32" (ByVal hwnd As Integer) As Integer

    Public Const MF_BYPOSITION = &H400&
    Public Const MF_DISABLED = &H2&

    Sub DisableX(ByVal frm As Windows.Forms.Form)
        Dim hMenu As Integer, nMenuCount As Integer
        ' A bRevert of 0 returns the window's own copy of the system menu for editing rather than
        ' resetting it to the default.
        hMenu = GetSystemMenu(frm.Handle, 0)
        nMenuCount = GetMenuItemCount(hMenu)

        ' nMenuCount - 1 is the zero-based position of the last item, and MF_BYPOSITION makes
        ' RemoveMenu read it as a position rather than a command ID.
        RemoveMenu(hMenu, nMenuCount - 1, MF_DISABLED Or MF_BYPOSITION)
        DrawMenuBar(frm.Handle)

    End Sub

End Module
