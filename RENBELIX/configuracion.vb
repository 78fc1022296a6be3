Public Class configuracion

    ''' <summary>
    ''' Stores the identificaciones setting as Form1 stores Hamster2: the CheckState number as
    ''' text in My.Settings and, encrypted, in the .dp file Form1_Load reads back.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        My.Settings.identificaciones = CStr(CInt(CheckBox1.CheckState))
        My.Settings.Save()
        Form1.guardar_dp("iden.dp", My.Settings.identificaciones)
    End Sub

    ''' <summary>
    ''' Stores the reader setting Hamster2 the same way Form1.CheckBox1_CheckedChanged does.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        My.Settings.Hamster2 = CStr(CInt(CheckBox2.CheckState))
        My.Settings.Save()
        Form1.guardar_dp("h2.dp", My.Settings.Hamster2)
    End Sub
End Class
