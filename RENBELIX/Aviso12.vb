Public Class aviso12

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Clears only this notice's counter; aviso11 uses tsoft11.
        Form1.tsoft12 = 0 'suspendo el aviso de cierre del programa
        Me.TopMost = False 'quitamos barra superior 
        ' Hiding, not closing, keeps the form instance for reuse.
        Me.Hide()
    End Sub
End Class
