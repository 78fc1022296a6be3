' Stand-in for WMI (System.Management): one result row, its properties read by name (e.g. disco("Model")).
Public Class ManagementObject
    Friend ReadOnly Propiedades As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

    Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
        Get
            Return Propiedades(propertyName)
        End Get
    End Property
End Class
