''' <summary>
''' The cursors of drag and drop and of placing points, built from the standard cursors:
''' 0 DragDown, 1 DragUp, 2 mouseClick, 3 noDragDown, 4 noDragUp, 5 noPointAdd, 6 noPointClick,
''' 7 pointAdd.
''' </summary>
Public Class cCursor

    Public customCursors(7) As Cursor

    Public Sub LoadCustomCursors()
        customCursors(0) = Cursors.SizeAll
        customCursors(1) = Cursors.Hand
        customCursors(2) = Cursors.Hand
        customCursors(3) = Cursors.No
        customCursors(4) = Cursors.No
        customCursors(5) = Cursors.No
        customCursors(6) = Cursors.No
        customCursors(7) = Cursors.Cross
    End Sub

    ''' <summary>While an item is dragged.</summary>
    Public ReadOnly Property DragDown() As Cursor
        Get
            Return customCursors(0)
        End Get
    End Property

    ''' <summary>Over an item that can be dragged.</summary>
    Public ReadOnly Property dragUp() As Cursor
        Get
            Return customCursors(1)
        End Get
    End Property

    ''' <summary>Over an item that can't be dragged.</summary>
    Public ReadOnly Property noDragUp() As Cursor
        Get
            Return customCursors(4)
        End Get
    End Property

End Class
