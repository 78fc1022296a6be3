''' <summary>
''' Dialog for choosing an incidence from the linci list. The accept button passes the chosen index
''' to Form1.inci, calls Form1.regincidencia and closes; without a valid choice it warns in the
''' language set by Form1.idioma.
''' </summary>
Public Class listinci

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closing a dialog keeps its instance, so the current selection stays when it is shown again.
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Index 0 counts as no choice, as does -1 when nothing is selected, so picking the first
        ' entry also shows the warning.
        If (linci.SelectedIndex > 0) Then
            Form1.inci = linci.SelectedIndex
            Form1.regincidencia()
            Me.Close()
        Else
            ' An idioma value other than 0 or 1 shows no message at all.
            Select Case Form1.idioma
                Case 0
                    MsgBox("Por favor seleccione la incidencia primero")
                Case 1
                    MsgBox("Please select first a Incidence")

            End Select

        End If
    End Sub

    Private Sub linci_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linci.SelectedIndexChanged

    End Sub
End Class
