' Stand-in for Windows Script Host's COM object WScript.Shell: RegWrite only, written through
' Microsoft.Win32.Registry (under mono, mono's own registry). Mono's CreateObject finds this class
' by its ProgId in the dlls beside the program.
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")>
Public Class WshShell

    ' Name is the key path and, after its last "\", the value name; Type "REG_DWORD" writes a
    ' number, any other type a string.
    Public Sub RegWrite(ByVal Name As String, ByVal Value As Object, Optional ByVal Type As String = "REG_SZ")
        Dim corte As Integer = Name.LastIndexOf("\"c)
        If UCase(Type) = "REG_DWORD" Then
            Registry.SetValue(Name.Substring(0, corte), Name.Substring(corte + 1), CInt(Value), RegistryValueKind.DWord)
        Else
            Registry.SetValue(Name.Substring(0, corte), Name.Substring(corte + 1), CStr(Value), RegistryValueKind.String)
        End If
    End Sub
End Class
