Imports System.Security.Cryptography
Imports System.Text
''' <summary>
''' Turns a setting into the single line of text kept in a .dp file and back: TripleDES with the
''' program's own key, written as Base64, so the line holds no break.
''' </summary>
Public Class encriptador

    Private Const clave As String = "RENBELIX.configuracion"

    Private Function proveedor() As TripleDESCryptoServiceProvider
        Dim des As New TripleDESCryptoServiceProvider
        des.Key = New MD5CryptoServiceProvider().ComputeHash(Encoding.UTF8.GetBytes(clave))
        des.Mode = CipherMode.ECB
        Return des
    End Function

    Public Function EncriptarCadena(ByVal cadena As String) As String
        Dim datos As Byte() = Encoding.UTF8.GetBytes(cadena & "")
        Return Convert.ToBase64String(proveedor.CreateEncryptor.TransformFinalBlock(datos, 0, datos.Length))
    End Function

    Public Function DesEncriptarCadena(ByVal cadena As String) As String
        Dim datos As Byte() = Convert.FromBase64String(cadena)
        Return Encoding.UTF8.GetString(proveedor.CreateDecryptor.TransformFinalBlock(datos, 0, datos.Length))
    End Function

End Class
