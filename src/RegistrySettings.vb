Imports Microsoft.Win32
''' <summary>
''' The program's settings, kept as values under one key of the current user's registry:
''' strings, Booleans, passwords as Byte() and the numbered queue slots ("0", "0-URL",
''' "0-Gallery", ...).
''' </summary>
Public Module RegistrySettings
    Private Const SettingsKey As String = "Software\ZFolio"

    ''' <summary>
    ''' A value that is not there reads as Nothing.
    ''' </summary>
    Public Function ReadFromRegistry(ByVal name As String) As Object
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(SettingsKey)
            If key Is Nothing Then Return Nothing
            Return key.GetValue(name)
        End Using
    End Function

    Public Sub WriteToRegistry(ByVal name As String, ByVal value As Object)
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(SettingsKey)
            key.SetValue(name, value)
        End Using
    End Sub

    Public Sub DeleteFromRegistry(ByVal name As String)
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(SettingsKey, True)
            If key IsNot Nothing Then key.DeleteValue(name, False)
        End Using
    End Sub
End Module
