' Stand-in for the NITGEN fingerprint SDK (NBioBSPCOMLib) and its reader: the program only holds this object.
Public Class IMatching
End Class
