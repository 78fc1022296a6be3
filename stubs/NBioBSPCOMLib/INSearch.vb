' Stand-in for the NITGEN fingerprint SDK (NBioBSPCOMLib) and its reader: FIR-to-user search database.
Public Class INSearch
    Public Property ErrorCode As Integer
    Public Property ErrorDescription As String = ""
    Public Property UserID As Integer

    ' One entry per enrolled FIR: the FIR text and its user.
    Private ReadOnly datos As New List(Of KeyValuePair(Of String, Integer))

    Private Sub Resultado(ByVal codigo As Integer, ByVal texto As String)
        ErrorCode = codigo
        ErrorDescription = texto
    End Sub

    Public Sub AddFIR(ByVal FIR As Object, ByVal UserID As Integer)
        datos.Add(New KeyValuePair(Of String, Integer)(CStr(FIR), UserID))
        Resultado(0, "")
    End Sub

    Public Sub RemoveUser(ByVal UserID As Integer)
        datos.RemoveAll(Function(p) p.Value = UserID)
        Resultado(0, "")
    End Sub

    Public Sub ClearDB()
        datos.Clear()
        Resultado(0, "")
    End Sub

    Public ReadOnly Property GetDataCountFromDB As Integer
        Get
            Return datos.Count
        End Get
    End Property

    ' A FIR matches when it is the same FIR text (the same finger content).
    Public Sub IdentifyUser(ByVal FIR As Object, ByVal SecurityLevel As Integer)
        For Each p In datos
            If p.Key = CStr(FIR) Then
                UserID = p.Value
                Resultado(0, "")
                Return
            End If
        Next
        UserID = 0
        Resultado(NoEncontrado, "User not found")
    End Sub

    ' One line per FIR: user id, a tab, the FIR text.
    Public Sub SaveDBToFile(ByVal FileName As String)
        Try
            IO.File.WriteAllLines(FileName, datos.Select(Function(p) p.Value & vbTab & p.Key))
            Resultado(0, "")
        Catch ex As Exception
            Resultado(ErrorArchivo, ex.Message)
        End Try
    End Sub

    Public Sub LoadDBFromFile(ByVal FileName As String)
        Try
            Dim lineas As String() = IO.File.ReadAllLines(FileName)
            datos.Clear()
            For Each l In lineas.Where(Function(x) x.Contains(vbTab))
                Dim c As String() = l.Split(vbTab(0))
                datos.Add(New KeyValuePair(Of String, Integer)(c(1), CInt(c(0))))
            Next
            Resultado(0, "")
        Catch ex As Exception
            Resultado(ErrorArchivo, ex.Message)
        End Try
    End Sub
End Class
