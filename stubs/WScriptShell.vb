' Stand-in for the Windows Script Host's WScript.Shell object, which Form1 makes with
' CreateObject. There is no COM here, so CreateObject finds this class by its ProgId. Only the two
' members that Form1 calls are here; they work on the current user's registry.
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")> _
Public Class WScriptShell

    ' name is "HKEY_CURRENT_USER\key\path\value name".
    Public Sub RegWrite(ByVal name As String, ByVal value As Object)
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey(KeyPath(name))
        key.SetValue(ValueName(name), value)
        key.Close()
    End Sub

    Public Sub RegDelete(ByVal name As String)
        Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(KeyPath(name), True)
        If key IsNot Nothing Then
            key.DeleteValue(ValueName(name), False)
            key.Close()
        End If
    End Sub

    Private Function KeyPath(ByVal name As String) As String
        Dim path As String = name.Substring(0, name.LastIndexOf("\"c))
        Return path.Substring(path.IndexOf("\"c) + 1)
    End Function

    Private Function ValueName(ByVal name As String) As String
        Return name.Substring(name.LastIndexOf("\"c) + 1)
    End Function

End Class
