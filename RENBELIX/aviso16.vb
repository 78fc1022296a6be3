''' <summary>
''' Dismisses this notice form: clicking Button1 resets Form1.tsoft16 to 0, clears TopMost, then
''' hides the form rather than closing it.
''' </summary>
Public Class aviso16

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.tsoft16 = 0
        TopMost = False
        Me.Hide()

    End Sub
End Class
