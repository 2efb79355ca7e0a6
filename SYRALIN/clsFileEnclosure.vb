''' <summary>
''' Maps drawer-front finishes, pull styles and backers to display names and code letters, and fills
''' a pull combo box with the pulls allowed for a chosen front. AddItemToDrawerOptionComboBox turns
''' the combo text into enum values with the string converters. It then has FindAvailablePullOptions
''' rebuild the shared AvailablePullOptions array and copies that array into the combo. The string
''' converters reverse the to-string converters, including the "Select ..." placeholder for None.
''' </summary>
Public Class clsFileEnclosure
    ''' <summary>
    ''' Holds the pull names allowed for the last front passed to FindAvailablePullOptions, and is
    ''' replaced on each call.
    ''' </summary>
    Public AvailablePullOptions() As String
    ''' <summary>
    ''' Classic is 0, so any unmatched text given to ConverteStringToPull comes back as Classic.
    ''' </summary>
    Public Enum PullStyles
        None = -1
        Ellipse = 1
        Radius = 2
        Taper = 3
        Crescent = 7
        Linear = 8
        Classic = 0
    End Enum
    ''' <summary>
    ''' None is 0, so any unmatched text given to ConverteStringToFront comes back as None.
    ''' </summary>
    Public Enum DrawerFronts
        None = 0
        Painted = 1
        Meteors = 2
        Constellation = 3
        Galaxy = 4
        Wood = 5
    End Enum
    Public Enum Backers
        None = 0
        Laminate = 1
        Veneer = 2
    End Enum

    Public Sub FindAvailablePullOptions(drawerFront As DrawerFronts)
        Dim t As Integer
        Dim stringCat As String
        ' Painted and Wood allow all six pulls, while Meteors, Constellation and Galaxy allow only
        ' Ellipse, Radius and Taper.
        Select Case drawerFront
            Case DrawerFronts.Painted
                stringCat = "Ellipse,Radius,Taper,Crescent,Linear,Classic"
            Case DrawerFronts.Meteors
                stringCat = "Ellipse,Radius,Taper"
            Case DrawerFronts.Constellation
                stringCat = "Ellipse,Radius,Taper"
            Case DrawerFronts.Galaxy
                stringCat = "Ellipse,Radius,Taper"
            Case DrawerFronts.Wood
                stringCat = "Ellipse,Radius,Taper,Crescent,Linear,Classic"
            Case Else
                stringCat = Nothing
        End Select
        ' For None or an unknown front, stringCat is Nothing and Split returns one empty string,
        ' so the array ends up with a single "" entry rather than zero entries.
        Dim arr() As String = Split(stringCat, ",")
        Dim ub As Integer
        Dim lb As Integer
        lb = arr.GetLowerBound(0)
        ub = arr.GetUpperBound(0)
        ' ReDim takes the upper bound, so ub 2 from "Ellipse,Radius,Taper" gives three slots.
        ReDim AvailablePullOptions(ub)
        For t = lb To ub
            AvailablePullOptions(t) = Trim(arr(t))
        Next
    End Sub

    Public Sub AddItemToDrawerOptionComboBox(txt As String, cboPulls As ComboBox)
        If DrawerCount <= 0 Then Exit Sub
        Dim d As DrawerFronts = ConverteStringToFront(txt)
        ' The pull is read before the items are cleared. Empty or unmatched text converts to
        ' Classic.
        Dim dPull As PullStyles = ConverteStringToPull(Trim(cboPulls.Text))
        ' Unmatched front text also converts to None, so unknown fronts leave the combo untouched.
        If d = DrawerFronts.None Then Exit Sub
        FindAvailablePullOptions(ConverteStringToFront(txt))
        cboPulls.Items.Clear()
        ' On a restricted front, a pull that is no longer allowed is replaced. For example, Galaxy
        ' with "Linear" selected has its text set to "Ellipse", which is in the new list.
        If d <> DrawerFronts.Wood And d <> DrawerFronts.Painted Then
            If dPull = PullStyles.Crescent Or dPull = PullStyles.Linear Or dPull = PullStyles.Classic Then
                cboPulls.Text = "Ellipse"
            End If
        End If
        For t = 0 To AvailablePullOptions.Length - 1
            cboPulls.Items.Add(AvailablePullOptions(t))
        Next
    End Sub
    ''' <summary>
    ''' Returns Nothing only for values outside the enum. None gives the placeholder that
    ''' ConverteStringToFront maps back to None.
    ''' </summary>
    Public Function ConverteFrontToString(dFront As DrawerFronts) As String
        Select Case dFront
            Case DrawerFronts.Painted
                Return "Painted"
            Case DrawerFronts.Meteors
                Return "Meteors"
            Case DrawerFronts.Galaxy
                Return "Galaxy"
            Case DrawerFronts.Constellation
                Return "Constellation"
            Case DrawerFronts.Wood
                Return "Wood"
            Case DrawerFronts.None
                Return "Select drawer front"
        End Select
        Return Nothing
    End Function
    Public Function ConverteFrontToLetter(dFront As DrawerFronts) As String
        Select Case dFront
            Case DrawerFronts.Painted
                Return "S"
            Case DrawerFronts.Meteors
                Return "K"
            Case DrawerFronts.Galaxy
                Return "Q"
            Case DrawerFronts.Constellation
                Return "N"
            Case DrawerFronts.Wood
                Return "W"
            Case DrawerFronts.None
                Return ""
        End Select
        Return Nothing
    End Function
    Public Function ConvertePullToString(dPull As PullStyles) As String
        Select Case dPull
            Case PullStyles.Classic
                Return "Classic"
            Case PullStyles.Crescent
                Return "Crescent"
            Case PullStyles.Ellipse
                Return "Ellipse"
            Case PullStyles.Linear
                Return "Linear"
            Case PullStyles.Radius
                Return "Radius"
            Case PullStyles.Taper
                Return "Taper"
            Case PullStyles.None
                Return "Select pull style"
        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' Every code except Classic equals the enum's number, for example Crescent 7 gives "7".
    ''' Classic is 0 in the enum but its code is "9".
    ''' </summary>
    Public Function ConvertePullToLetter(dPull As PullStyles) As String
        Select Case dPull
            Case PullStyles.Classic
                Return "9"
            Case PullStyles.Crescent
                Return "7"
            Case PullStyles.Ellipse
                Return "1"
            Case PullStyles.Linear
                Return "8"
            Case PullStyles.Radius
                Return "2"
            Case PullStyles.Taper
                Return "3"
            Case PullStyles.None
                Return ""
        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' The text must match exactly and case-sensitively. Callers pass Trim where spacing may
    ''' differ.
    ''' </summary>
    Public Function ConverteStringToFront(str As String) As DrawerFronts
        Select Case str
            Case "Painted"
                Return DrawerFronts.Painted
            Case "Meteors"
                Return DrawerFronts.Meteors
            Case "Galaxy"
                Return DrawerFronts.Galaxy
            Case "Constellation"
                Return DrawerFronts.Constellation
            Case "Wood"
                Return DrawerFronts.Wood
            Case "Select drawer front"
                Return DrawerFronts.None
        End Select
    End Function
    Public Function ConverteStringToPull(str As String) As PullStyles
        Select Case str
            Case "Classic"
                Return PullStyles.Classic
            Case "Crescent"
                Return PullStyles.Crescent
            Case "Ellipse"
                Return PullStyles.Ellipse
            Case "Linear"
                Return PullStyles.Linear
            Case "Radius"
                Return PullStyles.Radius
            Case "Taper"
                Return PullStyles.Taper
            Case "Select pull style"
                Return PullStyles.None
        End Select
    End Function
    ''' <summary>
    ''' Veneer uses "W", the same letter ConverteFrontToLetter gives Wood. Case Else returns "" for
    ''' None and any other value.
    ''' </summary>
    Public Function ConverteBackerTostring(bk As Backers) As String
        Select Case bk
            Case Backers.Laminate
                Return "L"
            Case Backers.Veneer
                Return "W"
            Case Else
                Return ""
        End Select
    End Function
End Class
