''' <summary>
''' Holds build helpers; GetUserWinTemp asks Windows for the temp folder through the ANSI
''' GetTempPath into a 100-character buffer of nulls, then cuts the returned text at the first null.
''' </summary>
Module modBuild

    Private Declare Function GetTempPath Lib "kernel32" Alias "GetTempPathA" (ByVal nBufferLength As Integer, _
ByVal lpBuffer As String) As Integer

    Public Function GetUserWinTemp() As String

        Dim strTemp As String
        Dim sPath As String

        sPath = New String(vbNullChar, 100)
        GetTempPath(100, sPath)

        strTemp = sPath

        strTemp = strTemp.Substring(0, InStr(strTemp, Chr(0)) - 1)
        GetUserWinTemp = strTemp

    End Function

    Public Function Build(ByVal typePath As String, Optional ByVal cnt As Short = 1) As Boolean

    End Function

End Module
