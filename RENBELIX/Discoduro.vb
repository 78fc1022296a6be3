' Holds three descriptive strings for a disk: its type, model and serial number. Each is exposed
' as a read-write property over a private backing field, and each field starts as Nothing until a
' caller assigns it.
Imports System.Management
Public Class discoduro
    Private l_Modelo As String = Nothing
    Private l_Tipo As String = Nothing
    Private l_Serial As String = Nothing

    Public Property Tipo() As String
        Get
            Return l_Tipo
        End Get
        Set(ByVal Value As String)
            l_Tipo = Value
        End Set
    End Property
    Public Property Modelo() As String
        Get
            Return l_Modelo
        End Get
        Set(ByVal Value As String)
            l_Modelo = Value
        End Set
    End Property
    Public Property Serial() As String
        Get
            Return l_Serial
        End Get
        Set(ByVal Value As String)
            l_Serial = Value
        End Set
    End Property
End Class
