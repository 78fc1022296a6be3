' Stand-in for the NITGEN fingerprint SDK (NBioBSPCOMLib) and its reader.
' NBioBSP hands out its sub-objects; NBioBSPClass is the name COM interop gives the same object.
Public Class NBioBSP
    Public ReadOnly Property Device As New IDevice
    Public ReadOnly Property Extraction As New IExtraction
    Public ReadOnly Property Matching As New IMatching
    Public ReadOnly Property FPData As New IFPData
    Public ReadOnly Property NSearch As New INSearch
End Class

Public Class NBioBSPClass
    Inherits NBioBSP
End Class
