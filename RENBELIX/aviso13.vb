''' <summary>
''' Clicking Button1 sets the shared Form1.tsoft13 back to 0, clears TopMost, and hides the window
''' without closing it, so the same instance can be shown again.
''' </summary>
Public Class aviso13

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.tsoft13 = 0
        Me.TopMost = False
        Me.Hide()
    End Sub
End Class
