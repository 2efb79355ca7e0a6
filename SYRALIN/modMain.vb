Imports Microsoft.Win32
Module modMain
    ''' <summary>
    ''' Returns True, after telling the user, only while NewDepth is still DP_0; otherwise it
    ''' returns False.
    ''' </summary>
    Public Function UndefindDepth() As Boolean
        If NewDepth = clsPatterns.Depth.DP_0 Then
            MsgBox("You must select Depth.", MsgBoxStyle.Information)
            UndefindDepth = True
        End If
    End Function
    Sub EndTheProgram()
        Dim i As Integer
        ' Closing a form removes it from OpenForms, so the loop runs from the end to avoid
        ' skipping forms.
        For i = Windows.Forms.Application.OpenForms.Count - 1 To 0 Step -1
            Windows.Forms.Application.OpenForms(i).Close()
        Next i

    End Sub
    Public Function NewSubString(ByVal newWdith As String) As String

        Dim pos As Integer
        ' Find the last space thatdivides length and description
        pos = InStrRev(newWdith, " ")

        ' if they exist, take out the description
        If pos > 0 Then
            ' Keeps the text before the last space, e.g. "24 inch" has the space at 3 and gives
            ' "24".
            NewSubString = Trim(newWdith.Substring(0, pos - 1))
        Else
            NewSubString = newWdith
        End If

    End Function
    'this function converte 'Yes/No' string saved in INI file to a Boolean value(True/False)
    Public Function ConverteStringToBoolean(ByVal str As String) As Boolean
        If str = "Yes" Then
            ConverteStringToBoolean = True
        Else
            ConverteStringToBoolean = False
        End If
    End Function
    'this function converte Boolean value(True/False) to a 'Yes/No'  string to be saved in INI file
    Public Function ConverteBooleanToString(ByVal bool As Boolean) As String
        If bool Then
            ConverteBooleanToString = "Yes"
        Else
            ConverteBooleanToString = "No"
        End If
    End Function



End Module
