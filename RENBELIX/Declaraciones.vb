''' <summary>
''' Function that EnumWindows calls for each top-level window (Form1.fEnumWindowsCallBack).
''' </summary>
Public Delegate Function CallBack(ByVal hwnd As Integer, ByVal lParam As Integer) As Boolean

''' <summary>
''' Screen point filled by GetCursorPos.
''' </summary>
Public Structure POINTAPI
    Public x As Integer
    Public y As Integer
End Structure
