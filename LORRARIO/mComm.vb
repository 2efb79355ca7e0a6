' Shared helpers: lenient string-to-number and string-to-Boolean conversions that fall back to 0
' or False, by-reference counters, padded tooltip rows for the HWPAD hover tooltip, substitution
' of a width into a part number, and a debug message box. None of them keeps state.
Imports Microsoft.VisualBasic

Module mComm


    ''' <summary>
    ''' Non-numeric text, including an empty string, gives 0. Numeric text is rounded by CInt to
    ''' even, e.g. "2.5" gives 2, and values outside the Integer range raise OverflowException.
    ''' </summary>
    Public Function ConvertStrToInt(ByVal str As String) As Integer
        If IsNumeric(str) Then
            If str = "0" Then
                ConvertStrToInt = 0
            Else
                ConvertStrToInt = CInt(str)
            End If
        Else
            ConvertStrToInt = 0
        End If
    End Function

    Public Function ConvertStrToDbl(ByVal str As String) As Double
        If IsNumeric(str) Then
            If str = "0" Then
                ConvertStrToDbl = 0.0#
            Else
                ConvertStrToDbl = CDbl(str)
            End If
        Else
            ConvertStrToDbl = 0.0#
        End If
    End Function

    ''' <summary>
    ''' Non-numeric text converts only when it reads True or False in any case; anything else gives
    ''' False. Numeric text is False only when it equals zero, e.g. "2" gives True.
    ''' </summary>
    Public Function ConvertStrToBool(ByVal str As String) As Boolean
        If Not IsNumeric(str) Then
            Select Case UCase(str)
                Case "FALSE", "TRUE"
                    ConvertStrToBool = CBool(str)
                Case Else
                    ConvertStrToBool = False
            End Select
        Else
            ConvertStrToBool = CBool(str)
        End If
    End Function

    Public Sub Increase1(ByRef NumVale As Integer)
        NumVale = NumVale + 1
    End Sub
    Public Sub Increase2(ByRef NumVale As Integer)
        NumVale = NumVale + 2
    End Sub
    Public Function OptionsOnToolTip(ByVal ONCounter As Integer, ByVal sON As String, ByVal sOD As String) As String
        If ONCounter > 0 Then
            Dim columnWidth As Integer = 15
            Dim spaceCount As Integer
            Dim strSpace As String
            Dim strText As String
            On Error Resume Next
            spaceCount = sON.Length
            ' This pads the name to 15 columns, so a 3-character name gets 12 spaces. Because of
            ' Abs, an 18-character name gets 3 spaces. Under On Error Resume Next, a Nothing name
            ' leaves spaceCount at 0 and gets 15 spaces.
            spaceCount = Math.Abs(columnWidth - spaceCount)
            strSpace = Space(spaceCount)
            strText = sON & strSpace & vbTab & sOD & vbCr
            OptionsOnToolTip = strText
        Else
            OptionsOnToolTip = ""

        End If

    End Function

    Public Function FindPartNumber_Full(ByVal PartNumberToChange As String, ByVal TheWidth As String) As String
        Dim xxPosition As Integer
        xxPosition = InStr(PartNumberToChange, "xx")
        If xxPosition > 0 Then


            ' Only the first "xx" is overwritten, and the Mid statement writes at most 2
            ' characters of TheWidth; for example, "ABCxx1" with "30" gives "ABC301".
            Mid$(PartNumberToChange, xxPosition, 2) = TheWidth
            FindPartNumber_Full = PartNumberToChange
        Else
            FindPartNumber_Full = PartNumberToChange
        End If
    End Function
    Public Sub DebugMsg(ByVal s As String)
        MsgBox(s, MsgBoxStyle.Information, "Debug")
    End Sub
End Module
