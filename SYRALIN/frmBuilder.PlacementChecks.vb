' These routines decide whether a drawer or shelf dropped or pasted in the designer may sit on the
' file case given by its BaseCaseIndex. On most paths they record the verdict in the control's
' Placeable property and also return it. CheckOkPlace is the entry point and routes to the drawer
' or shelf check. The checks read shared form state: the _Drawer, _Shelf and _FileCase arrays,
' PatternSide (1 front, 2 back, as the shelf branches use it), NewDepth and FLOOR.
#Region "Imports"
Imports SYRALIN.clsPatterns
Imports SYRALIN.clsWorkwall
Imports SYRALIN.ctlShelves
Imports SYRALIN.modPublicVar
#End Region

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

#Region "Ruler Declaration"
#End Region

#Region "Bar Control"
#End Region

#Region "Functions"
    ''' <summary>
    ''' Routes by isDrawer and returns exactly what the chosen check returns, so the caller also
    ''' gets that check's side effect on the control's Placeable.
    ''' </summary>
    Private Function CheckOkPlace(ByVal index As Integer, ByVal isDrawer As Boolean) As Boolean
        If isDrawer = True Then
            If CheckIfOkPlaceDrawer(index) = True Then
                CheckOkPlace = True
            Else
                CheckOkPlace = False
            End If
        Else
            If CheckIfOkPlaceShelf(index) = True Then
                CheckOkPlace = True
            Else
                CheckOkPlace = False
            End If
        End If
    End Function

    ''' <summary>
    ''' Accepts a drawer only on a Horizontal or Shell case that has no drawer yet. Every path sets
    ''' Placeable before returning.
    ''' </summary>
    Private Function CheckIfOkPlaceDrawer(ByVal index As Integer) As Boolean
        Dim _CurrentDrawer As ctlDrawer = _Drawer(index)
        ' Se não existe um caso
        If _CurrentDrawer.BaseCaseIndex < 0 Then
            _CurrentDrawer.Placeable = PlaceMent.NotOk_Place
            Return False
        End If
        ' The negative-index test above must run first, because _FileCase is indexed with
        ' BaseCaseIndex here.
        Dim _CurrentCase As ctlFileCase = _FileCase(_CurrentDrawer.BaseCaseIndex)
        ' Verifca se é um caso horizontal
        Select Case _CurrentCase.HorizontalType
            Case HorizontalTypes.Horizontal, HorizontalTypes.Shell
                ' A case takes one drawer: DrawerPlaced being True refuses any further drawer.
                If (_CurrentCase.DrawerPlaced = True) Then
                    _CurrentDrawer.Placeable = PlaceMent.NotOk_Place
                    Return False
                Else
                    _CurrentDrawer.Placeable = PlaceMent.Ok_Place
                    Return True
                End If
            Case Else
                _CurrentDrawer.Placeable = PlaceMent.NotOk_Place
                Return False
        End Select
    End Function

    ''' <summary>
    ''' copyPaste of 0 means the shelf's current on-screen position is used. Any other value is
    ''' taken as the designer-relative top of a pasted shelf.
    ''' </summary>
    Private Function CheckIfOkPlaceShelf(ByVal Index As Integer, Optional ByVal copyPaste As Integer = 0) As Boolean
        ' Pega a prateleira que esta sendo manipulado
        Dim _CurrentShelf As ctlShelves = _Shelf(Index)
        ' Pega o fundo da prateleira
        Dim ShBottom As Integer
        ' Pega o topo da prateleira
        Dim ShTop As Integer
        Dim NewTop As Integer
        ' Se não existe um caso
        If _CurrentShelf.BaseCaseIndex < 0 Then
            _CurrentShelf.Placeable = PlaceMent.NotOk_Place
            Return False
        Else
            ' On side 2 a DP_22 depth refuses every shelf type before any geometry is checked.
            If PatternSide = 2 And NewDepth = clsPatterns.Depth.DP_22 Then
                _CurrentShelf.Placeable = PlaceMent.NotOk_Place
                Return False
            End If
        End If
        If copyPaste = 0 Then
            ' Converts the form-relative Top into pnlDesigner coordinates by subtracting each
            ' nested container's offset, e.g. Top 500 with offsets 20, 30 and 50 gives 400.
            NewTop = _CurrentShelf.Top - SplitContainer.Top - pnlRoom.Top - pnlDesigner.Top
        Else
            NewTop = copyPaste
            ' Paste path only: an SH_24 shelf is refused when a 16 shelf already sits on the same
            ' side. These returns leave Placeable unchanged.
            If _CurrentShelf.ShelfHeight = ShelfHeights.SH_24 Then
                If PatternSide = 1 Then
                    If IsShelfPlacedFront_16(_CurrentShelf.BaseCaseIndex) = True Then
                        Return False
                    End If
                ElseIf IsShelfPlacedBack_16(_CurrentShelf.BaseCaseIndex) = True Then
                    Return False
                End If
            End If
        End If
        ' Y grows downward in WinForms, so NewTop plus Height is the shelf's lower edge, despite
        ' the variable's name.
        ShTop = NewTop + _CurrentShelf.Height
        ' Se for uma prateleira suspensa
        If _CurrentShelf.ShelfType = ShelfTypes.suspended_shelf Then
            ' Suspended shelves get a 9.5 offset. CInt rounds halves to even, e.g. Bottom 310 and
            ' FLOOR 100 give 219.5, which becomes 220.
            ShBottom = CInt((_FileCase(_CurrentShelf.BaseCaseIndex).Bottom - FLOOR) + 9.5)
        Else
            ShBottom = _FileCase(_CurrentShelf.BaseCaseIndex).Bottom - FLOOR
        End If
        ' Only the 72, 96 and 120 widths accept shelves. Any other width is refused for every
        ' shelf type.
        If _FileCase(_CurrentShelf.BaseCaseIndex).CaseWidth <> CaseWidths.CW_72 And _FileCase(_CurrentShelf.BaseCaseIndex).CaseWidth <> CaseWidths.CW_96 And _FileCase(_CurrentShelf.BaseCaseIndex).CaseWidth <> CaseWidths.CW_120 Then
            _CurrentShelf.Placeable = PlaceMent.NotOk_Place
            Return False
        End If
        Dim _CurrentCase As ctlFileCase = _FileCase(_CurrentShelf.BaseCaseIndex)
        ' Verifca se é um caso horizontal
        If _CurrentCase.HorizontalType = HorizontalTypes.Horizontal Or _CurrentCase.HorizontalType = HorizontalTypes.Shell Then
            ' Floor-supported shelves are refused if a floor or credenza shelf already occupies
            ' the same side. The front side uses SuspendedShelfHeightSide1 and the back side uses
            ' Side2.
            If _CurrentShelf.ShelfType = ShelfTypes.Floor_Supported Then
                ' Se for prateleira frontal
                If PatternSide = 1 Then
                    If (IsShelfPlacedfront_Credenza(_CurrentShelf.BaseCaseIndex) Or IsShelfPlacedFront_Floor(_CurrentShelf.BaseCaseIndex)) Then
                        _CurrentShelf.Placeable = PlaceMent.NotOk_Place 'colocar qualquer prateleira arraste.
                        Return False
                    Else
                        ' The shelf must start strictly below ShBottom and its lower edge must not
                        ' pass the case's Bottom.
                        If NewTop > ShBottom And ShTop <= _FileCase(_CurrentShelf.BaseCaseIndex).Bottom Then
                            ' The case height string is converted to a number, the side's
                            ' suspended-shelf height is subtracted, and dividing by 0.5 doubles
                            ' the result. For example, height 42 and suspended height 10 give 64,
                            ' which passes when FLOOR is at most 64.
                            If ((CInt(Patterns.ConverteCaseHeightToString(_FileCase(_CurrentShelf.BaseCaseIndex).CaseHeight)) - _FileCase(_CurrentShelf.BaseCaseIndex).SuspendedShelfHeightSide1) / 0.5) >= FLOOR Then
                                _CurrentShelf.Placeable = PlaceMent.Ok_Place
                                Return True
                            Else
                                _CurrentShelf.Placeable = PlaceMent.NotOk_Place
                                Return False
                            End If
                        Else
                            _CurrentShelf.Placeable = PlaceMent.NotOk_Place
                            Return False
                        End If
                    End If
                Else
                    'Verifica se e horizontal floor suporte se tiver seta para falso
                    If (IsShelfPlacedBack_Credenza(_CurrentShelf.BaseCaseIndex) Or IsShelfPlacedBack_Floor(_CurrentShelf.BaseCaseIndex)) Then
                        _CurrentShelf.Placeable = PlaceMent.NotOk_Place 'colocar qualquer prateleira arraste.
                        Return False
                    Else
                        If NewTop > ShBottom And ShTop <= _FileCase(_CurrentShelf.BaseCaseIndex).Bottom Then
                            If ((CInt(Patterns.ConverteCaseHeightToString(_FileCase(_CurrentShelf.BaseCaseIndex).CaseHeight)) - _FileCase(_CurrentShelf.BaseCaseIndex).SuspendedShelfHeightSide2) / 0.5) >= FLOOR Then
                                _CurrentShelf.Placeable = PlaceMent.Ok_Place
                                Return True
                            Else
                                _CurrentShelf.Placeable = PlaceMent.NotOk_Place
                                Return False
                            End If
                        Else
                            _CurrentShelf.Placeable = PlaceMent.NotOk_Place
                            Return False
                        End If
                    End If
                End If
                'Horizontal Credenza
            ElseIf _CurrentShelf.ShelfType = ShelfTypes.Credenza_Top Then
                ' Se for prateleira frontal
                If PatternSide = 1 Then
                    'regiao frontal horizontal
                    If (IsShelfPlacedFront_Floor(_CurrentShelf.BaseCaseIndex) Or IsShelfPlacedfront_Credenza(_CurrentShelf.BaseCaseIndex)) Then 'regiao frontal horizontal Credenza
                        _CurrentShelf.Placeable = PlaceMent.NotOk_Place
                        Return False
                    Else
                        ' Unlike the other front and back branches, the credenza front side also
                        ' accepts NewTop equal to ShBottom. The back side below uses a strict
                        ' comparison.
                        If NewTop >= ShBottom And ShTop <= _FileCase(_CurrentShelf.BaseCaseIndex).Bottom Then
                            If ((CInt(Patterns.ConverteCaseHeightToString(_FileCase(_CurrentShelf.BaseCaseIndex).CaseHeight)) - _FileCase(_CurrentShelf.BaseCaseIndex).SuspendedShelfHeightSide1) / 0.5) >= FLOOR Then
                                _CurrentShelf.Placeable = PlaceMent.Ok_Place
                                Return True
                            Else
                                _CurrentShelf.Placeable = PlaceMent.NotOk_Place
                                Return False
                            End If
                        Else
                            _CurrentShelf.Placeable = PlaceMent.NotOk_Place
                            Return False
                        End If
                    End If
                    '' Regiao Traseira
                Else
                    'Verifica se e horizontal floor suporte se tiver seta para falso
                    'regiao traseira horizontal
                    If (IsShelfPlacedBack_Floor(_CurrentShelf.BaseCaseIndex) Or IsShelfPlacedBack_Credenza(_CurrentShelf.BaseCaseIndex)) Then 'regiao traseira horizontal Credenza
                        _CurrentShelf.Placeable = PlaceMent.NotOk_Place
                        Return False
                    Else
                        If NewTop > ShBottom And ShTop <= _FileCase(_CurrentShelf.BaseCaseIndex).Bottom Then
                            If ((CInt(Patterns.ConverteCaseHeightToString(_FileCase(_CurrentShelf.BaseCaseIndex).CaseHeight)) - _FileCase(_CurrentShelf.BaseCaseIndex).SuspendedShelfHeightSide2) / 0.5) >= FLOOR Then
                                _CurrentShelf.Placeable = PlaceMent.Ok_Place
                                Return True
                            Else
                                _CurrentShelf.Placeable = PlaceMent.NotOk_Place
                                Return False
                            End If
                        Else
                            _CurrentShelf.Placeable = PlaceMent.NotOk_Place
                            Return False
                        End If
                    End If

                End If
                'Horizontal suspendido
            ElseIf _CurrentShelf.ShelfType = ShelfTypes.suspended_shelf Then
                ' On the back side of a case with a workwall backer, DP_22 is refused. Otherwise
                ' the checks match the branch below.
                If PatternSide = 2 And _FileCase(_CurrentShelf.BaseCaseIndex).WWBacker <> WorkwallBackers.None Then
                    If NewDepth = clsPatterns.Depth.DP_22 Then
                        _CurrentShelf.Placeable = PlaceMent.NotOk_Place
                        Return False
                    End If
                    ' A suspended shelf must start above ShBottom, which already includes the 9.5
                    ' offset.
                    If (NewTop >= ShBottom) Then
                        _CurrentShelf.Placeable = PlaceMent.NotOk_Place
                        Return False
                    Else
                        ' The final verdict comes from CheckShelfPlacement_Suspended, given the
                        ' same NewTop computed above, so pasted and dragged shelves are judged at
                        ' the same position.
                        If CheckShelfPlacement_Suspended(Index, NewTop) = False Then
                            _CurrentShelf.Placeable = PlaceMent.NotOk_Place
                            Return False
                        Else
                            _CurrentShelf.Placeable = PlaceMent.Ok_Place
                            Return True
                        End If
                    End If
                Else
                    If (NewTop >= ShBottom) Then
                        _CurrentShelf.Placeable = PlaceMent.NotOk_Place
                        Return False
                    Else
                        If CheckShelfPlacement_Suspended(Index, NewTop) = False Then
                            _CurrentShelf.Placeable = PlaceMent.NotOk_Place
                            Return False
                        Else
                            _CurrentShelf.Placeable = PlaceMent.Ok_Place
                            Return True
                        End If
                    End If
                End If
            End If
        Else
            ' Cases that are neither Horizontal nor Shell are refused.
            _CurrentShelf.Placeable = PlaceMent.NotOk_Place
            Return False
        End If
        ' Only shelf types other than the three handled above reach this line. Placeable is left
        ' unchanged, and the function returns the Boolean default, False.
        _CurrentShelf = Nothing
    End Function
#End Region

End Class
