' Places accent-light picture boxes above file cases and answers layout questions by scanning the
' shared _FileCase and _Shelf arrays. The shelf queries walk shelf slots 0 to 39 and match placed
' shelves by base case index, by Side (1 in the Front functions, 2 in the Back ones) and by type
' or height. The FindShelves functions walk case slots 0 to 9 and check suspended row counts
' against case height. AlloweDoorOptions compares one shelf's edges with those of other glass
' suspended shelves on the same case. The light entries and both arrays must be filled before any
' of these are called.
Option Explicit On
Imports System.Drawing.Text

Module modWorkwall

    ''' <summary>
    ''' Indexed in step with _FileCase, so light(i) belongs to case i; LightON dereferences the
    ''' entry, so each one must be assigned first.
    ''' </summary>
    Public light(9) As PictureBox 'Up to 10 cases to have light...

    ''' <summary>
    ''' A negative index leaves the light untouched. Otherwise the light is shown only when the case
    ''' has an accent light and no error.
    ''' </summary>
    Public Sub LightON(ByVal i As Integer)
        If i > -1 Then
            If _FileCase(i).AccentLight = clsWorkwall.AccentLights.Accent_Light Then
                If _FileCase(i).Type = ctlFileCase.CaseTypes.FullCase Then
                    ' Centres the light over the case width less one depth and sets it 20 pixels
                    ' above the case top. Example: Left 100, Width 300, NewDepth 20, light Width
                    ' 40 gives 100 + (300 - 20 - 40) / 2 = 220. The "/" yields a Double, which is
                    ' rounded when converted to Point's integer coordinates.
                    light(i).Location = New Point(_FileCase(i).Left + ((_FileCase(i).Width - NewDepth - light(i).Width) / 2), _FileCase(i).Top - 20)
                Else
                    ' Any case type other than FullCase takes off two depths, so the same numbers
                    ' give 100 + (300 - 40 - 40) / 2 = 210.
                    light(i).Location = New Point(_FileCase(i).Left + ((_FileCase(i).Width - NewDepth * 2 - light(i).Width) / 2), _FileCase(i).Top - 20)
                End If
                light(i).Visible = True
            Else
                light(i).Visible = False
            End If
            ' Tested after the accent branch so that an errored case stays dark even when its
            ' accent is set.
            If _FileCase(i).CaseError = True Then
                light(i).Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns False unless it finds a match, because a Boolean function result defaults to False;
    ''' the loop stops at the first placed credenza-top shelf on side 1 of the case. "And" evaluates
    ''' both sides, but each side is a plain property read.
    ''' </summary>
    Public Function IsShelfPlacedfront_Credenza(ByVal caseIndex As Integer) As Boolean
        For i = 0 To 39
            With _Shelf(i)
                If .Placed And .BaseCaseIndex = caseIndex Then
                    If .ShelfType = ctlShelves.ShelfTypes.Credenza_Top And .Side = 1 Then
                        IsShelfPlacedfront_Credenza = True
                        Exit For
                    End If
                End If
            End With
        Next
    End Function

    ''' <summary>
    ''' Same scan as the credenza check, but it matches floor-supported shelves on side 1.
    ''' </summary>
    Public Function IsShelfPlacedFront_Floor(ByVal caseIndex As Integer) As Boolean
        For i = 0 To 39
            With _Shelf(i)
                If .Placed And .BaseCaseIndex = caseIndex Then
                    If .ShelfType = ctlShelves.ShelfTypes.Floor_Supported And .Side = 1 Then
                        IsShelfPlacedFront_Floor = True
                        Exit For
                    End If
                End If
            End With
        Next
    End Function

    ''' <summary>
    ''' Same scan, matching credenza-top shelves on side 2.
    ''' </summary>
    Public Function IsShelfPlacedBack_Credenza(ByVal caseIndex As Integer) As Boolean
        For i = 0 To 39
            With _Shelf(i)
                If .Placed And .BaseCaseIndex = caseIndex Then
                    If .ShelfType = ctlShelves.ShelfTypes.Credenza_Top And .Side = 2 Then
                        IsShelfPlacedBack_Credenza = True
                        Exit For
                    End If
                End If
            End With
        Next
    End Function

    ''' <summary>
    ''' Same scan, matching floor-supported shelves on side 2.
    ''' </summary>
    Public Function IsShelfPlacedBack_Floor(ByVal caseIndex As Integer) As Boolean
        For i = 0 To 39
            With _Shelf(i)
                If .Placed And .BaseCaseIndex = caseIndex Then
                    If .ShelfType = ctlShelves.ShelfTypes.Floor_Supported And .Side = 2 Then
                        IsShelfPlacedBack_Floor = True
                        Exit For
                    End If
                End If
            End With
        Next
    End Function

    'Front shelf 24
    Public Function IsShelfPlacedFront_24(ByVal caseIndex As Integer) As Boolean
        ' Matches on height SH_24 alone, whatever the ShelfType, unlike the 16 checks, which also
        ' require a suspended shelf.
        For i = 0 To 39
            With _Shelf(i)
                If .Placed And .BaseCaseIndex = caseIndex Then
                    If .ShelfHeight = ctlShelves.ShelfHeights.SH_24 And .Side = 1 Then
                        IsShelfPlacedFront_24 = True
                        Exit For
                    End If
                End If
            End With
        Next
    End Function
    'Front shelf 16  
    Public Function IsShelfPlacedFront_16(ByVal caseIndex As Integer) As Boolean
        ' Both conditions must hold: a suspended type and height SH_16, both on side 1.
        For i = 0 To 39
            With _Shelf(i)
                If .Placed And .BaseCaseIndex = caseIndex Then
                    If .ShelfType = ctlShelves.ShelfTypes.suspended_shelf And .Side = 1 Then
                        If .ShelfHeight = ctlShelves.ShelfHeights.SH_16 Then
                            IsShelfPlacedFront_16 = True
                            Exit For
                        End If
                    End If
                End If
            End With
        Next
    End Function

    'front shelf 8
    Public Function IsShelfPlacedFront_08(ByVal caseIndex As Integer) As Boolean
        ' Like the 24 check, this matches on height alone, here SH_8 on side 1.
        For i = 0 To 39
            With _Shelf(i)
                If .Placed And .BaseCaseIndex = caseIndex Then
                    If .ShelfHeight = ctlShelves.ShelfHeights.SH_8 And .Side = 1 Then
                        IsShelfPlacedFront_08 = True
                        Exit For
                    End If
                End If
            End With
        Next
    End Function

    'Back Shelf 24
    Public Function IsShelfPlacedBack_24(ByVal caseIndex As Integer) As Boolean
        ' Side 2 version of the 24 check; any ShelfType counts.
        For i = 0 To 39
            With _Shelf(i)
                If .Placed And .BaseCaseIndex = caseIndex Then
                    If .ShelfHeight = ctlShelves.ShelfHeights.SH_24 And .Side = 2 Then
                        IsShelfPlacedBack_24 = True
                        Exit For
                    End If
                End If
            End With
        Next
    End Function

    'Back Shelf 16
    Public Function IsShelfPlacedBack_16(ByVal caseIndex As Integer) As Boolean
        ' Side 2 version of the 16 check: suspended type and SH_16 are both required.
        For i = 0 To 39
            With _Shelf(i)
                If .Placed And .BaseCaseIndex = caseIndex Then
                    If .ShelfType = ctlShelves.ShelfTypes.suspended_shelf And .Side = 2 Then
                        If .ShelfHeight = ctlShelves.ShelfHeights.SH_16 Then
                            IsShelfPlacedBack_16 = True
                            Exit For
                        End If
                    End If
                End If
            End With
        Next
    End Function

    'back shelf 08
    Public Function IsShelfPlacedBack_08(ByVal caseIndex As Integer) As Boolean
        ' Side 2 version of the 8 check; any ShelfType counts.
        For i = 0 To 39
            With _Shelf(i)
                If .Placed And .BaseCaseIndex = caseIndex Then
                    If .ShelfHeight = ctlShelves.ShelfHeights.SH_8 And .Side = 2 Then
                        IsShelfPlacedBack_08 = True
                        Exit For
                    End If
                End If
            End With
        Next
    End Function
    ''' <summary>
    ''' Returns 1 if some placed case with shelves has exactly one suspended row on either side and
    ''' a CaseHeight of at least 89. Otherwise it returns the Integer default of 0. Example: height
    ''' 92 with side 2 rows = 1 gives 1.
    ''' </summary>
    Public Function FindShelves1() As Integer
        For i = 0 To 9
            If _FileCase(i).Placed = True And _FileCase(i).ShelfPlaced = True Then
                If _FileCase(i).SuspendedShelfRows_Side1 = 1 Or _FileCase(i).SuspendedShelfRows_Side2 = 1 Then
                    If _FileCase(i).CaseHeight >= 89 Then
                        FindShelves1 = 1
                        Exit For
                    End If
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Needs exactly two rows and a CaseHeight of at least 121, so a case of height 92 with two
    ''' rows still returns 0.
    ''' </summary>
    Public Function FindShelves2() As Integer
        For i = 0 To 9
            If _FileCase(i).Placed = True And _FileCase(i).ShelfPlaced = True Then
                If _FileCase(i).SuspendedShelfRows_Side1 = 2 Or _FileCase(i).SuspendedShelfRows_Side2 = 2 Then
                    If _FileCase(i).CaseHeight >= 121 Then
                        FindShelves2 = 2
                        Exit For
                    End If
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Height must equal CH_92 exactly rather than reach a minimum. Each side is tested on its own,
    ''' and three rows on either side returns 3.
    ''' </summary>
    Public Function FindShelves3() As Integer
        For i = 0 To 9
            If _FileCase(i).Placed = True And _FileCase(i).ShelfPlaced = True Then
                If _FileCase(i).CaseHeight = clsPatterns.CaseHeights.CH_92 Then
                    If _FileCase(i).SuspendedShelfRows_Side1 = 3 Then
                        FindShelves3 = 3
                        Exit For
                    End If
                    If _FileCase(i).SuspendedShelfRows_Side2 = 3 Then
                        FindShelves3 = 3
                        Exit For
                    End If
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Outside the Workwall pattern, or when ShelfCount is zero, it returns False without scanning.
    ''' Otherwise any placed credenza-top or floor-supported shelf on any case gives True.
    ''' </summary>
    Public Function Find_CF_Shelves() As Boolean
        If PatternType = clsPatterns.PatternTypes.Workwall Then
            If ShelfCount > 0 Then
                For i As Int16 = 0 To 39
                    If _Shelf(i).Placed = True Then
                        If _Shelf(i).ShelfType = ctlShelves.ShelfTypes.Credenza_Top Or _Shelf(i).ShelfType = ctlShelves.ShelfTypes.Floor_Supported Then
                            Find_CF_Shelves = True
                            Exit For
                        End If
                    End If
                Next
            End If
        End If
    End Function

    ''' <summary>
    ''' bIndex is the base case and myIndex the shelf being asked about. A glass suspended shelf is
    ''' refused outright. Any other shelf is refused when another placed glass suspended shelf on
    ''' the same case has its Bottom equal to this shelf's Top, for example Top 200 against Bottom
    ''' 200.
    ''' </summary>
    Public Function AlloweDoorOptions(bIndex As Integer, myIndex As Integer) As Boolean

        If _Shelf(myIndex).ShelfType = ctlShelves.ShelfTypes.suspended_shelf And _Shelf(myIndex).ShelfOption = ctlShelves.ShelfSurfaceOptions.Glass Then
            AlloweDoorOptions = False
        Else
            For I = 0 To 39
                ' Skips the shelf's own slot, so it is never compared with itself.
                If I <> myIndex Then
                    With _Shelf(I)
                        If .Placed And .ShelfType = ctlShelves.ShelfTypes.suspended_shelf And
                            .BaseCaseIndex = bIndex And .ShelfOption = ctlShelves.ShelfSurfaceOptions.Glass Then
                            If _Shelf(myIndex).Top = .Bottom Then
                                AlloweDoorOptions = False
                                Exit Function
                            End If
                        End If
                    End With
                End If
            Next
            ' Reached only after every other slot was checked without finding a touching glass
            ' shelf.
            AlloweDoorOptions = True
        End If
    End Function

End Module
