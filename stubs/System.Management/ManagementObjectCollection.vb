' Stand-in for WMI (System.Management): the rows a ManagementObjectSearcher query returns.
Public Class ManagementObjectCollection
    Inherits Collections.ObjectModel.Collection(Of ManagementObject)
End Class
