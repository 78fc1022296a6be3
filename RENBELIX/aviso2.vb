' Notice window whose button sets Form1.tsoft2 to zero and then hides the window.
Imports System.Data.SqlClient
Imports System.Environment
Public Class aviso2

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub aviso2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.tsoft2 = 0
        TopMost = False
        ' TopMost is cleared before hiding, and Hide keeps this instance alive instead of
        ' disposing it.
        Me.Hide()
    End Sub
End Class
