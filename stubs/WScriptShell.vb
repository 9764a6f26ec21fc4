' Stand-in for the Windows Script Host's WScript.Shell COM object: RegRead and RegWrite on the
' registry (Microsoft.Win32.Registry, which Mono keeps in files under ~/.mono/registry).
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

<ProgId("WScript.Shell")>
Public Class WshShell

    Public Function RegRead(ByVal name As String) As Object
        Dim wert As Object = Nothing
        Dim key As RegistryKey = Schluessel_oeffnen(name, False)
        If key IsNot Nothing Then wert = key.GetValue(name.Substring(name.LastIndexOf("\") + 1))
        If wert Is Nothing Then Throw New ArgumentException("Invalid root in registry key """ & name & """.")
        Return wert
    End Function

    Public Sub RegWrite(ByVal name As String, ByVal value As Object, Optional ByVal type As String = "REG_SZ")
        Dim key As RegistryKey = Schluessel_oeffnen(name, True)
        Dim art As RegistryValueKind = RegistryValueKind.String
        ' Any type other than REG_DWORD is written as a plain string, whereas WScript.Shell also
        ' writes REG_EXPAND_SZ and REG_BINARY values.
        If type.ToUpper = "REG_DWORD" Then
            art = RegistryValueKind.DWord
            value = CInt(value)
        End If
        key.SetValue(name.Substring(name.LastIndexOf("\") + 1), value, art)
        key.Close()
    End Sub

    ' Opens the key part of "HKCU\Software\...\ValueName"; with anlegen it is created as needed.
    Private Function Schluessel_oeffnen(ByVal name As String, ByVal anlegen As Boolean) As RegistryKey
        Dim teile As String() = name.Split("\"c)
        Dim wurzel As RegistryKey
        Select Case teile(0).ToUpper
            Case "HKCU", "HKEY_CURRENT_USER" : wurzel = Registry.CurrentUser
            Case "HKLM", "HKEY_LOCAL_MACHINE" : wurzel = Registry.LocalMachine
            Case "HKCR", "HKEY_CLASSES_ROOT" : wurzel = Registry.ClassesRoot
            Case Else : Throw New ArgumentException("Invalid root in registry key """ & name & """.")
        End Select
        Dim pfad As String = String.Join("\", teile, 1, teile.Length - 2)
        If anlegen Then Return wurzel.CreateSubKey(pfad)
        Return wurzel.OpenSubKey(pfad)
    End Function

End Class
