Public Class copia

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SaveFileDialog1.FileName = "RENBELIX_" & Format(Now, "yyyy-MM-dd") & ".sql"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' mysqldump logs in as Form1 does (root over TCP, with the stored server and password) and writes
        ' the RENBELIX database to the chosen file.
        Dim info As New ProcessStartInfo("mysqldump")
        info.Arguments = "--host=""" & My.Settings.servidor & """ --protocol=tcp --user=root --password=""" & My.Settings.password &
            """ --result-file=""" & SaveFileDialog1.FileName & """ RENBELIX"
        info.UseShellExecute = False
        info.CreateNoWindow = True
        info.RedirectStandardError = True

        Label1.Text = "Procesando..."
        Application.DoEvents()
        Try
            Dim proceso As Process = Process.Start(info)
            Dim errores As String = proceso.StandardError.ReadToEnd()
            proceso.WaitForExit()
            If proceso.ExitCode = 0 Then
                Label1.Text = "Copia guardada en " & SaveFileDialog1.FileName
            Else
                Label1.Text = "Error en la copia de seguridad"
                MsgBox(errores)
            End If
        Catch ex As Exception
            Label1.Text = "Error en la copia de seguridad"
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
