' Stand-in for the NITGEN fingerprint SDK (NBioBSPCOMLib) and its reader.
' The "finger on the reader" is the text file that RENBELIX_FINGER names:
' no variable, no file or an empty file means no finger. A reading lifts the finger (Levantar),
' so one touch is one reading, as on a real reader.
Friend Module Lector
    Friend Const SinDedo As Integer = 1
    Friend Const NoSoportado As Integer = 2
    Friend Const ErrorArchivo As Integer = 3
    Friend Const NoEncontrado As Integer = 4

    ' Trimmed content of the finger file, or "" when there is no finger.
    Friend Function Dedo() As String
        Dim ruta As String = Environment.GetEnvironmentVariable("RENBELIX_FINGER")
        If String.IsNullOrEmpty(ruta) OrElse Not IO.File.Exists(ruta) Then Return ""
        Return IO.File.ReadAllText(ruta).Trim()
    End Function

    ' Lifts the finger from the reader: removes the finger file.
    Friend Sub Levantar()
        Dim ruta As String = Environment.GetEnvironmentVariable("RENBELIX_FINGER")
        If Not String.IsNullOrEmpty(ruta) Then IO.File.Delete(ruta)
    End Sub

    ' FIR text of a finger: the same content always gives the same FIR.
    Friend Function FIR(ByVal dedo As String) As String
        Using sha As New Security.Cryptography.SHA256Managed
            Return "FIR1:" & Convert.ToBase64String(sha.ComputeHash(Text.Encoding.UTF8.GetBytes(dedo)))
        End Using
    End Function
End Module
