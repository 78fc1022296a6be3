' Notice window whose button sets Form1.tsoft3 to zero and then hides the window.
Imports System.Data.SqlClient
Imports System.Environment
Public Class aviso3

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Zeroing tsoft3 is the only change this form makes to Form1.
        Form1.tsoft3 = 0
        TopMost = False
        Me.Hide()
    End Sub
End Class
