''' <summary>
''' A window for choosing two dates through pop-up calendars and then building and exporting a
''' listing. Each date box ignores typing, opens its calendar (MC1 or MC2) when clicked, and
''' receives the chosen day as yyyy-MM-dd text. The calendar hides again when it loses focus.
''' Button1 asks Form1 to fill the grid and enables Button2, whose export of DataGrid4 should
''' therefore follow a load.
''' </summary>
Public Class listfich

    Public Function ToOADate() As Double

    End Function

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub fechalistados1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados1.Click
        ' The calendar stays shown until MC1_LostFocus hides it, so several clicks between dates
        ' are possible.
        MC1.Visible = True
    End Sub

    Private Sub fechalistados1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados1.KeyPress
        ' Setting KeyChar to Chr(0) discards each typed character, so the box's text changes only
        ' through MC1_DateChanged.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub fechalistados1_SystemColorsChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados1.SystemColorsChanged

    End Sub

    Private Sub fechalistados1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados1.TextChanged

    End Sub

    Private Sub MC1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateChanged
        ' e.Start is the first day of the selection; day 5 of month 3 is written with zero padding
        ' as "05" and "03", year first.
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub


    Private Sub MC2_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateChanged
        ' The second box uses the same yyyy-MM-dd format as the first, so both dates have one text
        ' form.
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub fechalistados2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    Private Sub fechalistados2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados2.KeyPress
        ' As with the first box, typed characters are dropped and only MC2 sets the text.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub fechalistados2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados2.TextChanged

    End Sub

    Private Sub MC2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC2.LostFocus
        MC2.Visible = False
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Button2 is enabled right after the grid is filled, which lets its export run on loaded
        ' data.
        Form1.showgrid4()
        Button2.Enabled = True
    End Sub

    Private Sub usuarioslistados_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles usuarioslistados.KeyPress
        ' Typed characters are dropped, so the user list changes only by picking an entry.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub usuarioslistados_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles usuarioslistados.SelectedIndexChanged
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' DataGrid4 is handed to Form1's export routine.
        Form1.Exportar(DataGrid4)
    End Sub


    Private Sub lP_ActualizaGrid()

    End Sub

    Private Sub listfich_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Select Case Form1.idioma
            Case 0

        End Select

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub tipo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.KeyChar = Chr(0)
    End Sub


    Private Sub DataGrid4_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

End Class
