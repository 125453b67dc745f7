''' <summary>
''' Keeps the program's values under HKEY_CURRENT_USER\Software\BrasaRio.
''' </summary>
Public Class Class_RegistryManager
    Public Enum LicenceType
        Standard
        Deluxe
        Commercial
    End Enum

    Private Const KEY_PATH As String = "Software\BrasaRio"

    ''' <summary>
    ''' Returns "" where the value is not set.
    ''' </summary>
    Public Function getSubKey(ByVal name As String) As String
        ' OpenSubKey opens the key read-only and returns Nothing when it does not exist yet, as on
        ' a first run before any setSubKey.
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(KEY_PATH)
        If key Is Nothing Then Return ""
        ' The "" default covers a key that exists without this value.
        Dim value As String = CStr(key.GetValue(name, ""))
        key.Close()
        Return value
    End Function

    Public Sub setSubKey(ByVal name As String, ByVal value As String)
        ' CreateSubKey makes the key if needed and opens it for writing.
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(KEY_PATH)
        key.SetValue(name, value)
        key.Close()
    End Sub
End Class
