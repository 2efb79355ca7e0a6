Option Strict On
Imports Microsoft.Win32

Module modRegistry

    'This function gets the string data from a registry key value
    'The actual value data is returned as a Object variable
    'You can push this value in to a string or any other value
    'This converts the return value data into a string
    Public Function GetString(ByVal Hive As RegistryHive, _
                              ByVal Key As String, _
                              ByVal ValueName As String, _
                              Optional ByRef ErrInfo As String = "") As String

        Dim TempStr As String = Nothing
        Dim RegHive As RegistryKey
        Dim rKey As RegistryKey = Nothing

        'First make sure you know which hive you're dealing with
        Select Case Hive
            Case RegistryHive.ClassesRoot
                RegHive = Registry.ClassesRoot
            Case RegistryHive.CurrentConfig
                RegHive = Registry.CurrentConfig
            Case RegistryHive.CurrentUser
                RegHive = Registry.CurrentUser
            Case RegistryHive.DynData
                RegHive = Registry.DynData
            Case RegistryHive.LocalMachine
                RegHive = Registry.LocalMachine
            Case RegistryHive.PerformanceData
                RegHive = Registry.PerformanceData
            Case RegistryHive.Users
                RegHive = Registry.Users
            Case Else
                ' An unknown hive leaves RegHive as Nothing, so OpenSubKey below throws and the
                ' message ends up in ErrInfo.
                RegHive = Nothing
        End Select

        Try
            'Next point to the specific key that stores the value you want
            rKey = RegHive.OpenSubKey(Key)

            'Finally read the value as a string and return it
            If Not rKey Is Nothing Then
                ' A missing value makes GetValue return Nothing, which CStr passes on as Nothing.
                TempStr = CStr(rKey.GetValue(ValueName))
            End If
        Catch ex As Exception
            ErrInfo = ex.Message
        Finally
            If Not rKey Is Nothing Then
                rKey.Close()
            End If
            'This relates to the early call and bails if not defined
            If ErrInfo = "" And TempStr = "" Then
                ErrInfo = "No value found for requested registry key"
            End If
        End Try
        ' May return Nothing; ErrInfo tells callers whether a value was found.
        Return TempStr

    End Function


End Module
