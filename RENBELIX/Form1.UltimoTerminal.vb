' Fills the confisoftware coddepartamento box with one more than the id of the last row the
' confisoftware query returns.
Imports System.Net.Mail
Imports NBioBSPCOMLib
Imports MySql.Data.MySqlClient
Imports System.Drawing.Imaging
Imports System.IO.Ports

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub ultiterm()
        Dim i As Integer
        Dim comm As New MySqlCommand
        ' Closing first lets Open run even when the shared connection was left open.
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        comm.Connection = DBCon
        comm.CommandText = "SELECT * FROM confisoftware"
        Dim dr As IDataReader

        Try
            dr = comm.ExecuteReader
        Catch
            ' If the query fails, the box keeps its current text.
            DBCon.Close()
            Exit Sub
        End Try

        Do While dr.Read
            i = Val(dr("id"))
        Loop

        dr.Close()
        dr = Nothing
        ' With no rows, i stays 0, so the box shows "1".
        confisoftware.coddepartamento.Text = CStr(i + 1)
        DBCon.Close()
    End Sub
End Class
