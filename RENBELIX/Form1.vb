' Declares the state of a Windows Forms window: designer labels and picture boxes, Win32 user32
' and kernel32 entry points for finding, inspecting, showing and hiding windows, objects of the
' NBioBSPCOMLib COM library, and four MySQL connections. Private fields hold state for the form's
' own methods. Public ones such as the tsoft integers, DBCon, idioma, inci, ses_Sesion and regi
' can be read or set by any code holding a reference to the form.
Imports MySql.Data.MySqlClient
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared Friend WithEvents so that methods with a Handles clause can bind to these controls'
    ''' events.
    ''' </summary>
    Friend WithEvents comen_asis As System.Windows.Forms.Label
    Friend WithEvents ultima_version_Autorizada As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents f_hasta_Asis As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents est_Asis As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents la_ID_IAD As System.Windows.Forms.Label
    ''' <summary>
    ''' Four status images. Their names are used as they stand, with no meaning assumed for the
    ''' suffixes.
    ''' </summary>
    Friend WithEvents asis_cuidado As System.Windows.Forms.PictureBox
    Friend WithEvents asis_no As System.Windows.Forms.PictureBox
    Friend WithEvents asis_si As System.Windows.Forms.PictureBox
    Friend WithEvents asis_nose As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Full path that joins the HKEY_CURRENT_USER Policies\System key with the value name
    ''' DisableTaskmgr, the per-user value Windows reads to turn Task Manager off. The key and the
    ''' value name must be split apart before they are passed to registry calls that take them
    ''' separately.
    ''' </summary>
    Private Const RAMA_REGISTRO As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System\DisableTaskmgr"

    ''' <summary>
    ''' Sixteen public integer slots, each readable and writable from outside the form.
    ''' </summary>
    Public tsoft1 As Integer
    Public tsoft2 As Integer
    Public tsoft3 As Integer
    Public tsoft4 As Integer
    Public tsoft5 As Integer
    Public tsoft6 As Integer
    Public tsoft7 As Integer
    Public tsoft8 As Integer
    Public tsoft9 As Integer
    Public tsoft10 As Integer
    Public tsoft11 As Integer
    Public tsoft12 As Integer
    Public tsoft13 As Integer
    Public tsoft14 As Integer
    Public tsoft15 As Integer
    Public tsoft16 As Integer

    Private sWindowText As String
    Private constr As String 'directorio del archivos de BD
    Private constr_Ext As String 'Directorio de archivos de BD de Apps Extenas.
    Private mensaje_IAD As String 'en caso de baja se vera, ejenplo caso impago se mostrara al userp
    Private use As Integer
    Public ses_Sesion As Integer
    ''' <summary>
    ''' ShowWindow nCmdShow codes: 0 hides a window, and 9 restores it to its earlier size and
    ''' position.
    ''' </summary>
    Private Const SW_HIDE As Integer = 0
    Private Const SW_RESTORE As Integer = 9
    Private hWnd As Integer
    Public selectedIndex As Integer
    Private Declare Function WindowFromPoint Lib "user32" (ByVal Point As POINTAPI) As Integer
    Private Declare Function GetCursorPos Lib "user32" (ByRef lpPoint As POINTAPI) As Integer
    Private Declare Function GetClassName Lib "user32" Alias "GetClassNameA" (ByVal hwnd As Long, ByVal lpClassName As String, ByVal nMaxCount As Long) As Long
    Private Declare Function GetParent Lib "user32" (ByVal hwnd As Long) As Long
    Private Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" (ByVal hwnd As Long, ByVal lpString As String, ByVal cch As Long) As Long
    Private Declare Function GetWindowTextLength Lib "user32" Alias "GetWindowTextLengthA" (ByVal hwnd As Long) As Long
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Long
    Private Declare Function ShowWindow Lib "user32" Alias "ShowWindow" (ByVal hwnd As Long, ByVal nCmdShow As Long) As Long
    ''' <summary>
    ''' SW_SHOW is another ShowWindow code. GW_OWNER is the GetWindow command for a window's owner.
    ''' The GWL indices select the parent slot and the extended style in GetWindowLong. The WS_EX
    ''' bits are the extended styles that mark tool windows and app windows.
    ''' </summary>
    Public Const SW_SHOW = 5
    Public Const GW_OWNER = 4
    Public Const GWL_HWNDPARENT = (-8)
    Public Const GWL_EXSTYLE = (-20)
    Public Const WS_EX_TOOLWINDOW = &H80
    Public Const WS_EX_APPWINDOW = &H40000
    ''' <summary>
    ''' Windows calls the CallBack delegate once for each top-level window and passes y to it
    ''' unchanged. Enumeration stops early if the callback returns zero.
    ''' </summary>
    Public Declare Function EnumWindows Lib "user32" (ByVal Adress As CallBack, ByVal y As Int32) As Int32
    Public Declare Function IsWindowVisible Lib "user32.dll" (ByVal hwnd As IntPtr) As Boolean
    ''' <summary>
    ''' Overloads the Declare ShowWindow above. Integer arguments bind here and Long arguments bind
    ''' to the Declare, chosen by overload resolution.
    ''' </summary>
    <DllImport("User32")> Private Shared Function ShowWindow(ByVal hwnd As Integer, ByVal nCmdShow As Integer) As Integer
    End Function
    <DllImport("user32", CharSet:=CharSet.Ansi, EntryPoint:="GetForegroundWindow", ExactSpelling:=True, SetLastError:=True)> Public Shared Function GetForegroundWindow() As Int32
    End Function
    <DllImport("user32", CharSet:=CharSet.Ansi, EntryPoint:="GetParent", ExactSpelling:=True, SetLastError:=True)> Public Shared Function GetParent(ByVal hwnd As Int32) As Int32
    End Function
    <DllImport("user32", CharSet:=CharSet.Ansi, EntryPoint:="GetWindow", ExactSpelling:=True, SetLastError:=True)> Public Shared Function GetWindow(ByVal hwnd As Int32, ByVal wCmd As Int32) As Int32
    End Function
    <DllImport("user32", CharSet:=CharSet.Ansi, EntryPoint:="GetWindowLongA", ExactSpelling:=True, SetLastError:=True)> Public Shared Function GetWindowInteger(ByVal hwnd As Int32, ByVal nIndex As Int32) As Int32
    End Function
    ''' <summary>
    ''' VBByRefStr passes the caller's string as a buffer and copies the text back. The caller must
    ''' pre-size lpString to at least cch characters, or the window title is cut short.
    ''' </summary>
    <DllImport("user32", CharSet:=CharSet.Ansi, EntryPoint:="GetWindowTextA", ExactSpelling:=True, SetLastError:=True)> Public Shared Function GetWindowText(ByVal hwnd As Int32, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpString As String, ByVal cch As Int32) As Int32
    End Function
    ''' <summary>
    ''' Unlike the IntPtr/Boolean overload above, this one returns the raw Int32, where any nonzero
    ''' value means visible.
    ''' </summary>
    <DllImport("user32", CharSet:=CharSet.Ansi, EntryPoint:="IsWindowVisible", ExactSpelling:=True, SetLastError:=True)> Public Shared Function IsWindowVisible(ByVal hwnd As Int32) As Int32
    End Function
    Private Declare Function GetVolumeSerialNumber Lib "kernel32" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Long, ByVal lpVolumeSerialNumber As Long, ByVal lpMaximumComponentLength As Long, ByVal lpFileSystemFlags As Long, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Long) As Long
    Public elhandle As String

    Private n As Integer
    ''' <summary>
    ''' Root object of the NBioBSPCOMLib library. The four interface fields below hold its device,
    ''' extraction, matching and data interfaces separately.
    ''' </summary>
    Private objNBioBSP As NBioBSPCOMLib.NBioBSP
    Private biFIR As Byte()
    Private objDevice As NBioBSPCOMLib.IDevice
    Private objExtraction As NBioBSPCOMLib.IExtraction
    Private objMatching As NBioBSPCOMLib.IMatching
    Private objFPData As NBioBSPCOMLib.IFPData
    Private CancelCapture As Boolean
    Private szTextEncodeFIR As String
    Private bEspAnsDisOBar As Boolean
    Private m_bOpenPort As Boolean
    Private m_bSetUp As Boolean
    Private tTimeOut As Integer
    Private bdnec As String 'determina si hay que crear o restablecer base de datos o asignar registros dafults, para completar base datos.
    Private tTOutFinMis As Integer
    Public idioma As Integer
    Public inci As Integer 'inci = 1 es si (se envia el correo), =2 es No (No se enviara correo)
    Private retraso As Date
    Private anticipo As Date
    ''' <summary>
    ''' A MySqlConnection allows only one open data reader at a time, so keeping several connections
    ''' lets one reader stay open while another query runs.
    ''' </summary>
    Public DBCon As MySqlConnection
    Public DBCon2 As MySqlConnection
    Public DBCon3 As MySqlConnection
    Public dbcon_ext As MySqlConnection
    Private dato As String
    Private bd As String
    Private versiondcpr As String
    Private versionbd As String
    Private enproceso2 As Boolean 'lo utilizaremos para que la barra de progreso BD no se repita cuando sea mayor de 100% 
    Private usu As String
    Private tipo As String
    Private tabla As String
    Private Estado As String
    Private inciden As String
    Private tvalor As String
    Public regi As String
    Public regipru As String
    Private regipru2 As Date
    Private modelo_disco As String

End Class
