''' <summary>
''' Same dismissal as aviso8: Button1 sets Form1.tsoft9 to 0, clears TopMost and hides the form.
''' </summary>
Public Class aviso9

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.tsoft9 = 0
        Me.TopMost = False
        Me.Hide()
    End Sub
End Class
