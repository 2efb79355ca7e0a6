Public Class CommonValid

    'Checks that a string is not null or ""
    Public Shared Function str(ByVal v As String) As Boolean
        ' A string of only spaces still counts as present.
        If v IsNot Nothing Then
            If v <> "" Then
                Return True
            End If
        End If
        Return False
    End Function

    'Checks that a string ends with a backslash or slash. Adds a backslash if it does not.
    Public Shared Function strEndsWthBackslash(ByVal v As String) As String
        Dim lastCharacter As String
        ' Nothing is returned unchanged. Example: "C:\dir" becomes "C:\dir\", and "C:\dir/" is
        ' left as is.
        If v IsNot Nothing Then
            lastCharacter = If(v.Length > 0, v.Substring(v.Length - 1), "")
            If lastCharacter <> "\" AndAlso lastCharacter <> "/" Then
                v = String.Format("{0}\", v)
            End If
        End If
        Return v
    End Function

    'Checks that a double is > 0
    Public Shared Function dbl(ByVal v As Double) As Boolean
        ' Zero, negatives and NaN all give False.
        If v > 0 Then
            Return True
        End If
        Return False
    End Function

End Class
