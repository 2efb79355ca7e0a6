''' <summary>
''' Loads the program's custom mouse cursors from icon files embedded in the executing assembly into
''' the shared customCursors array. Slot i receives the cursor built from cursorFileName(i), so
''' LoadCustomCursors must run before any code reads an entry of the array.
''' </summary>
Module modCursor
    Public Const NUM_OF_CURSORS As Integer = 8 ' number of cursors defined

    Public customCursors(NUM_OF_CURSORS) As System.Windows.Forms.Cursor

	' icons that map to the cursors
	Dim cursorFileName() As String = New String() {"DragDown.ico" _
                                                   , "DragUp.ico" _
                                                   , "mouseClick.ico" _
                                                   , "noDragDown.ico" _
                                                   , "noDragup.ico" _
                                                   , "noPointAdd.ico" _
                                                   , "noPointClick.ico" _
                                                   , "pointAdd.ico" _
                                                   }

    Sub LoadCustomCursors()
        Dim strAsmName As String = Reflection.Assembly.GetExecutingAssembly.GetName.Name.ToString
        Dim iCsrIdx As Integer
        Dim iostream As IO.Stream

        For iCsrIdx = 0 To NUM_OF_CURSORS - 1
            ' Embedded resources are named with the assembly name as a prefix; for an assembly
            ' named App, index 0 opens App.DragDown.ico.
            iostream = System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(strAsmName & "." & cursorFileName(iCsrIdx))
            Using iostream
                ' The Using block closes each stream once the cursor has been built from it.
                customCursors(iCsrIdx) = New Cursor(iostream)
            End Using
        Next


    End Sub

End Module
