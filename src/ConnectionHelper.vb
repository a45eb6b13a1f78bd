Imports Microsoft.Win32

''' <summary>
''' Reads this machine's settings from HKEY_LOCAL_MACHINE, under the key that frmLogin_Load reads.
''' </summary>
Public NotInheritable Class ConnectionHelper
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Nothing when the key or the value is missing.
    ''' </summary>
    Public Shared Function GetRegistryValue(keyPath As String, valueName As String) As String
        Using key As RegistryKey = Registry.LocalMachine.OpenSubKey(keyPath)
            Return key?.GetValue(valueName)?.ToString()
        End Using
    End Function

    Public Shared Function GetConnectionString() As String
        Return GetRegistryValue("SOFTWARE\\CybeZo\\Valdevio", "ConnectionString")
    End Function
End Class
