' Stand-in for the Windows Script Host's "wscript.shell" COM object, which this OS lacks: CreateObject
' finds it by its ProgId. RegWrite stores the value through Microsoft.Win32.Registry (Mono keeps its own
' registry files).
<System.Runtime.InteropServices.ProgId("wscript.shell")> _
Public Class WshShell

    Public Sub RegWrite(ByVal Name As String, ByVal Value As Object, Optional ByVal Type As String = "REG_SZ")
        Dim clave As String = Name.Substring(0, Name.LastIndexOf("\"))
        Dim valor As String = Name.Substring(Name.LastIndexOf("\") + 1)
        clave = clave.Replace("HKCU\", "HKEY_CURRENT_USER\").Replace("HKLM\", "HKEY_LOCAL_MACHINE\")
        Microsoft.Win32.Registry.SetValue(clave, valor, Value, If(Type = "REG_DWORD", Microsoft.Win32.RegistryValueKind.DWord, Microsoft.Win32.RegistryValueKind.String))
    End Sub

End Class
