Imports Microsoft.Win32

''' <summary>
''' Reads and writes string values under a key of a registry hive.
''' </summary>
Module mRegistry
    Public Sub WriteToRegistry(ByVal hive As RegistryHive, ByVal strKey As String, ByVal strName As String, ByVal strValue As String)
        Using oKey As RegistryKey = RegistryKey.OpenBaseKey(hive, RegistryView.Default).CreateSubKey(strKey)
            oKey.SetValue(strName, strValue)
        End Using
    End Sub

    ''' <summary>
    ''' Returns objDefault when the key or the value does not exist.
    ''' </summary>
    Public Function ReadFromRegistry(ByVal hive As RegistryHive, ByVal strKey As String, ByVal strName As String, ByVal objDefault As Object) As Object
        Using oKey As RegistryKey = RegistryKey.OpenBaseKey(hive, RegistryView.Default).OpenSubKey(strKey)
            If oKey Is Nothing Then Return objDefault
            Return oKey.GetValue(strName, objDefault)
        End Using
    End Function

    Public Function KeyExists(ByVal hive As RegistryHive, ByVal strKey As String) As Boolean
        Using oKey As RegistryKey = RegistryKey.OpenBaseKey(hive, RegistryView.Default).OpenSubKey(strKey)
            Return oKey IsNot Nothing
        End Using
    End Function
End Module
