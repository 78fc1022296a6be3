''' <summary>
''' A notice window whose button sets Form1.tsoft7 to zero, drops its always-on-top flag and hides
''' itself without closing.
''' </summary>
Public Class aviso7

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.tsoft7 = 0
        Me.TopMost = False
        Me.Hide()
    End Sub

End Class
