' Stand-in for the NITGEN fingerprint SDK (NBioBSPCOMLib) and its reader: raw minutiae import/export
' is not supported, every call reports an error.
Public Class IFPData
    Public Property ErrorCode As Integer
    Public Property ErrorDescription As String = ""
    Public Property TextEncodeFIR As String = ""
    Public Property TotalFingerCount As Integer

    Public Sub Import(ByVal a As Object, ByVal b As Object, ByVal c As Object, ByVal d As Object, ByVal e As Object, ByVal datos As Object, Optional ByVal f As Object = Nothing)
        NoSoportada()
    End Sub

    Public Sub Export(ByVal FIR As Object, ByVal Tipo As Object)
        NoSoportada()
    End Sub

    Public ReadOnly Property FingerID(ByVal Indice As Integer) As Integer
        Get
            NoSoportada()
            Return 0
        End Get
    End Property

    Public ReadOnly Property FPData(ByVal Dedo As Integer, ByVal Muestra As Integer) As Object
        Get
            NoSoportada()
            Return Nothing
        End Get
    End Property

    Private Sub NoSoportada()
        TextEncodeFIR = ""
        TotalFingerCount = 0
        ErrorCode = NoSoportado
        ErrorDescription = "Not supported by the stand-in"
    End Sub
End Class
