''' <summary>
''' Clicking Button1 sets Form1.tsoft4 to zero, clears TopMost and hides this form without closing
''' it, so the same instance can be shown again.
''' </summary>
Public Class aviso4

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.tsoft4 = 0
        Me.TopMost = False
        Me.Hide()
    End Sub
End Class
