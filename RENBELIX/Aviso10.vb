''' <summary>
''' A notice window. Its button resets Form1.tsoft10 to zero, turns off always-on-top and hides the
''' form without closing it.
''' </summary>
Public Class aviso10

   
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Form1.tsoft10 = 0
        Me.TopMost = False
        Me.Hide()
    End Sub
End Class
