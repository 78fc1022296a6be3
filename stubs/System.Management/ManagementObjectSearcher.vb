' Stand-in for WMI (System.Management): answers "SELECT * FROM Win32_DiskDrive" from /sys/block,
' one ManagementObject per disk (loop, ram and other virtual block devices are left out).
Imports System.IO
Imports System.Runtime.InteropServices

Public Class ManagementObjectSearcher
    Private ReadOnly consulta As String

    Public Sub New(ByVal queryString As String)
        consulta = queryString
    End Sub

    Public Function [Get]() As ManagementObjectCollection
        If consulta.IndexOf("Win32_DiskDrive", StringComparison.OrdinalIgnoreCase) < 0 Then
            Throw New NotSupportedException("The WMI stand-in answers Win32_DiskDrive only: " & consulta)
        End If
        Dim discos As New ManagementObjectCollection
        If Not Directory.Exists("/sys/block") Then Return discos
        For Each bloque In Directory.GetDirectories("/sys/block").OrderBy(Function(x) x)
            ' e.g. /sys/devices/pci0000:00/0000:00:1f.2/ata1/host0/.../block/sda
            Dim ruta As String = Path.GetFullPath(Path.Combine("/sys/block", Destino(bloque)))
            If ruta.Contains("/virtual/") Then Continue For
            Dim d As New ManagementObject
            d.Propiedades("Model") = If(File.Exists(bloque & "/device/model"), File.ReadAllText(bloque & "/device/model").Trim(), "")
            d.Propiedades("InterfaceType") = If(ruta.Contains("/usb"), "USB", If(ruta.Contains("/ata"), "IDE",
                If(ruta.Contains("/host") OrElse ruta.Contains("nvme") OrElse ruta.Contains("virtio"), "SCSI", "IDE")))
            discos.Add(d)
        Next
        Return discos
    End Function

    ' Target of a /sys/block symlink (relative, e.g. ../devices/...), or the name itself.
    Private Shared Function Destino(ByVal enlace As String) As String
        Dim buf(4095) As Byte
        Dim n As Integer = readlink(enlace, buf, CType(buf.Length, IntPtr)).ToInt32()
        Return If(n > 0, Text.Encoding.UTF8.GetString(buf, 0, n), enlace)
    End Function

    <DllImport("libc")>
    Private Shared Function readlink(ByVal path As String, ByVal buf As Byte(), ByVal bufsiz As IntPtr) As IntPtr
    End Function
End Class
