''' <summary>
''' A notice window. Its button resets Form1.tsoft1 to zero, turns off always-on-top and hides the
''' form without closing it.
''' </summary>
Public Class aviso

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Form1.tsoft1 = 0
        Me.TopMost = False
        Me.Hide()
    End Sub

    Private Sub aviso_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
