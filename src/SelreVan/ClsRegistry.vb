' Reads, writes and deletes named values under a subkey of HKEY_LOCAL_MACHINE, opening the key for
' each call and closing it afterwards. SetValue and GetValue create a missing subkey through
' CreateSubKey and then reopen it.
Imports Microsoft.Win32

Public Class ClsRegistry
    Public Shared Sub SetValue(ByVal AsSectionKey As String, ByVal AsvalueKey As String, ByVal AValue As Object)

        Dim rk As RegistryKey = Registry.LocalMachine.OpenSubKey(AsSectionKey, True)

        If rk Is Nothing Then
            'create subkey
            CreateSubKey(AsSectionKey)
            rk = Registry.LocalMachine.OpenSubKey(AsSectionKey, True)
        End If

        ' The stored registry type follows the object: an Integer becomes a DWORD and a String a
        ' string value.
        rk.SetValue(AsvalueKey, AValue)
        rk.Close()
    End Sub

    Public Shared Function GetValue(ByVal AsSectionKey As String, ByVal AsvalueKey As String, ByVal ADefaultValue As Object) As Object
        Dim RetVal As Object
        Dim rk As RegistryKey = Registry.LocalMachine.OpenSubKey(AsSectionKey, False)

        ' Reading a missing section still creates the empty key, then returns ADefaultValue.
        If rk Is Nothing Then
            CreateSubKey(AsSectionKey)
            rk = Registry.LocalMachine.OpenSubKey(AsSectionKey, False)
        End If

        RetVal = rk.GetValue(AsvalueKey, ADefaultValue)

        rk.Close()
        Return RetVal
    End Function

    Public Shared Sub DeleteValue(ByVal AsSectionKey As String, ByVal AsvalueKey As String)
        Dim rk As RegistryKey = Registry.LocalMachine.OpenSubKey(AsSectionKey, True)

        If Not rk Is Nothing Then
            ' Throws ArgumentException if the value name is absent; a missing section is skipped
            ' silently.
            rk.DeleteValue(AsvalueKey)
            rk.Close()
        End If
    End Sub

    '-----------------------------------------------------------------------------------
    '	always subkey of the LocalSystem setting
    '-----------------------------------------------------------------------------------
    Private Shared Sub CreateSubKey(ByVal AsSectionKey As String)
        Dim rk As RegistryKey
        rk = Registry.LocalMachine.CreateSubKey(AsSectionKey)
        rk.Close()
    End Sub
End Class
