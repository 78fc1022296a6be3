' Holds the main form's shared state (fixed file paths under c:\infoRENBELIX, empty string fields,
' a date and a window-handle collection), plus the constructor that builds the designer controls
' and the Dispose that frees them.
Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.Collections.ObjectModel
Imports System.Security.AccessControl
Imports Microsoft.Win32


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Variables Globales"

    Private comando_IAD As String = "--" 'variable para identificar el menu que se esta solicitando (creo que esta flojo
    ''' <summary>
    ''' The string converts to the same date under day-first or month-first cultures, since day and
    ''' month are both 01.
    ''' </summary>
    Private fecha_fin_Asis As Date = "01/01/2000"
    Private ActiveWindows As New Collections.ObjectModel.Collection(Of IntPtr)
#End Region

    'variables
    Public FRUTA As String = "c:\infoRENBELIX\PMR.DP"
    Public PASS As String = ""
    Public hRUTA As String = "c:\infoRENBELIX\hMR.DP"
    Public sRUTA As String = "c:\infoRENBELIX\SMR.DP"
    Private serv As String = ""
    Private reg As String = ""
    Private aREG As String = ""
    Private SREG As String = ""
    Private MREG As String = ""
    Private pprue As Integer = 0
    ''' <summary>
    ''' This is read once, when the form is constructed, so later working-directory changes don't
    ''' reach it.
    ''' </summary>
    Public AppPath As String = IO.Directory.GetCurrentDirectory

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are freed only on explicit disposal, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
