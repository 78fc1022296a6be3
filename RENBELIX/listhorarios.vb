' A two-step dialog for choosing a schedule and saving changes to it. GroupBox1 is the selection
' step: Button5 checks that a schedule is chosen, asks Form1 to show its data, and switches to
' GroupBox2. Button2 saves through Form1.updatehorario, confirms in the language set by
' Form1.idioma, then resets to the first step and closes. Both loading and saving use
' snhorario.SelectedIndex as the schedule number.
Imports MySql.Data.MySqlClient
Public Class listhorarios

    Private Sub snhorario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.KeyChar = ""
    End Sub

    Private Sub snhorario_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The index is read from the combo again when saving, not from Numnhorario, so the save
        ' goes to whichever entry is selected at this moment.
        Form1.updatehorario(snhorario.SelectedIndex)
        ' Only idioma values 0 and 1 get a confirmation; any other value still saves but shows
        ' nothing.
        Select Case Form1.idioma

            Case 0
                MsgBox("Cambios Guardados")
            Case 1
                MsgBox("Changes Saved")


        End Select
        ' Resets to the selection step so the form reopens there, since closing a dialog keeps this
        ' instance alive.
        Me.GroupBox1.Visible = True
        Me.GroupBox2.Visible = False
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Closes without resetting the panels, so the form reappears on the same step.
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Returns to the selection step without calling updatehorario, so Form1 is not asked to
        ' save the shown values.
        Me.GroupBox1.Visible = True
        Me.GroupBox2.Visible = False
    End Sub

    Private Sub listhorarios_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

    End Sub

    Private Sub listhorarios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Index 0 (the placeholder) and -1 count as "no schedule chosen". The index itself is the
        ' schedule number passed on.
        If snhorario.SelectedIndex > 0 Then
            Form1.showdatahorarios(snhorario.SelectedIndex)
            ' The Integer index is converted to text implicitly, e.g. index 3 shows "3".
            Numnhorario.Text = snhorario.SelectedIndex
            GroupBox2.Visible = True
            GroupBox1.Visible = False
        Else
            ' Reached with -1 when nothing is selected or with 0 for the first entry; no panel
            ' change happens.
            Select Case Form1.idioma

                Case 0
                    MsgBox("Por favor seleccione horario")
                Case 1
                    MsgBox("Please Select Schedule")


            End Select
        End If
    End Sub

    Private Sub snhorario_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles snhorario.SelectedIndexChanged

    End Sub

    Private Sub Label15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label15.Click

    End Sub
End Class
