' Stand-in for the NITGEN fingerprint SDK (NBioBSPCOMLib) and its reader: reads the finger into a FIR text and lifts it.
Public Class IExtraction
    Public Property ErrorCode As Integer
    Public Property ErrorDescription As String = ""
    Public Property TextEncodeFIR As String = ""

    Public Sub Enroll(Optional ByVal Payload As Object = Nothing, Optional ByVal Ventana As Object = Nothing)
        Leer()
    End Sub

    Public Sub Capture(Optional ByVal Proposito As Object = Nothing)
        Leer()
    End Sub

    Private Sub Leer()
        Dim d As String = Dedo()
        If d = "" Then
            TextEncodeFIR = ""
            ErrorCode = SinDedo
            ErrorDescription = "No finger on the reader"
        Else
            TextEncodeFIR = FIR(d)
            Levantar()
            ErrorCode = 0
            ErrorDescription = ""
        End If
    End Sub
End Class
