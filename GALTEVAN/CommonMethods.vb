''' <summary>
''' Shared helpers that return a resized copy of an array: one overload handles a two-dimensional
''' string array and the other handles a one-dimensional array of any element type.
''' </summary>
Public Class CommonMethods

    ''' <summary>
    ''' resize array 
    ''' </summary>
    ''' <param name="original"></param>
    ''' <param name="rows"></param>
    ''' <param name="cols"></param>
    Public Shared Function ResizeArray(ByRef original As String(,), cols As Integer, rows As Integer) As String(,)
        Dim tempArray(rows - 1, cols - 1) As String
        ' Array.Copy treats both arrays as flat row-major sequences, so elements keep their linear
        ' position, not their row and column, when the column count changes.
        Array.Copy(original, tempArray, original.Length)
        ' Because original is ByRef, the caller's variable also points to the new array
        ' afterwards.
        original = tempArray
        Return original
    End Function

    Public Shared Function ResizeArray(oldArray As System.Array, newSize As Integer) As System.Array
        Dim dblArrayLenOld As Integer = oldArray.Length
        Dim arType As Type = oldArray.GetType().GetElementType()
        Dim newArray As System.Array = System.Array.CreateInstance(arType, newSize)
        ' For example, old length 5 and new size 3 copies 3 elements; new size 8 copies 5 and
        ' leaves the rest at their default.
        Dim preserveLength As Integer = System.Math.Min(dblArrayLenOld, newSize)

        If preserveLength > 0 Then
            System.Array.Copy(oldArray, newArray, preserveLength)
        End If

        Return newArray
    End Function

End Class
