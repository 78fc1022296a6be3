Public Class Listadoinci

    Private Sub fechalistadosemp1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fechalistadosemp1.Click
        MC1.Visible = True
    End Sub

    Private Sub fechalistadosemp1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistadosemp1.KeyPress
        ' Typing is dropped, so the date text comes only from MC1.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub fechalistadosemp2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fechalistadosemp2.Click
        MC2.Visible = True
    End Sub

    Private Sub fechalistadosemp2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistadosemp2.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub MC1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateChanged
        ' The same fixed yyyy-MM-dd text as fichemp and listfich, whatever the regional format.
        fechalistadosemp1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateChanged
        fechalistadosemp2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub

    Private Sub MC2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC2.LostFocus
        MC2.Visible = False
    End Sub

    Private Sub usuariosempa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles usuariosempa.KeyPress
        ' Typing is dropped, so the user can only be picked from the list.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Fills DataGrid4 and thoras with the chosen user's incidences between the two dates.
        Form1.creartablatinc()
        ' Export starts disabled in the designer and is enabled once a search has run.
        Button2.Enabled = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form1.Exportar(DataGrid4)
    End Sub

End Class
