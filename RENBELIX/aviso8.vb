''' <summary>
''' Dialog form whose Button1 dismisses it: the click resets Form1.tsoft8 to 0, clears TopMost and
''' hides the form, leaving the instance alive for reuse.
''' </summary>
Public Class aviso8

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub prog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prog.Click

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub seg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seg.Click

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Resets the shared tsoft8 value on Form1 before the form goes away, so Form1 reads 0
        ' afterwards.
        Form1.tsoft8 = 0
        Me.TopMost = False
        ' Hide keeps the form instance and its state, unlike Close.
        Me.Hide()
    End Sub
End Class
