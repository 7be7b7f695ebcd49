' Stand-in for OpenNETCF.Win32's registry classes, which call Windows CE's own DLLs. Only the members
' Module1.getgpsport uses, handed on to Mono's Microsoft.Win32.Registry (Mono keeps
' HKEY_LOCAL_MACHINE in its own file-backed registry).
Namespace OpenNETCF.Win32

    Public Class Registry
        Public Shared ReadOnly LocalMachine As New RegistryKey(Microsoft.Win32.Registry.LocalMachine)
    End Class

    Public Class RegistryKey
        Private ReadOnly _key As Microsoft.Win32.RegistryKey

        Friend Sub New(ByVal key As Microsoft.Win32.RegistryKey)
            _key = key
        End Sub

        ' Nothing when the key is absent.
        Public Function OpenSubKey(ByVal name As String, ByVal writable As Boolean) As RegistryKey
            Dim key As Microsoft.Win32.RegistryKey = _key.OpenSubKey(name, writable)
            If key Is Nothing Then Return Nothing
            Return New RegistryKey(key)
        End Function

        Public Function GetValue(ByVal name As String) As Object
            Return _key.GetValue(name)
        End Function

        Public Sub Close()
            _key.Close()
        End Sub
    End Class

End Namespace
