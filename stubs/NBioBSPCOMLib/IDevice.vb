' Stand-in for the NITGEN fingerprint SDK (NBioBSPCOMLib) and its reader: one reader, always attached.
Public Class IDevice
    Public Property ErrorCode As Integer
    Public Property ErrorDescription As String = ""
    Public Property EnumCount As Integer
    Public Property OpenedDeviceID As Integer

    Public Sub Enumerate()
        EnumCount = 1
        ErrorCode = 0
    End Sub

    Public Sub Open(ByVal DeviceID As Object)
        OpenedDeviceID = CInt(DeviceID)
        ErrorCode = 0
    End Sub

    Public Sub Close(ByVal DeviceID As Object)
        OpenedDeviceID = 0
        ErrorCode = 0
    End Sub

    ' 1 while a finger is on the reader, 0 otherwise.
    Public ReadOnly Property CheckFinger As Integer
        Get
            Return If(Dedo() <> "", 1, 0)
        End Get
    End Property
End Class
