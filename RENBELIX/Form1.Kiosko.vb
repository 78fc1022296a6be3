Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Try
            Dim aProcess As Process
            ' Panel3 shows only while at least one explorer process exists, and is hidden again
            ' after the tick.
            Dim aProcesses() As Process = Process.GetProcessesByName("explorer")
            Application.DoEvents()
            For Each aProcess In aProcesses
                Panel3.Visible = True
                Try
                    matar_Explorer()
                    Try
                        aProcess.Kill()
                    Catch
                    End Try
                Catch
                End Try
                Application.DoEvents()
            Next
        Catch
        End Try
        Panel3.Visible = False
    End Sub
    Public Function creararchivobat(ByVal comand As String, ByVal ruta As String, Optional ByRef ErrInfo As String = "") As Boolean
        Dim Escritura As System.IO.StreamWriter
        ' Returns False unless the whole write succeeds.
        creararchivobat = False
        Try
            Escritura = New System.IO.StreamWriter(ruta)
            Escritura.Write(comand)
            Escritura.Close()
            creararchivobat = True
        Catch ex As Exception
            ErrInfo = ex.Message
        End Try
    End Function
    Public Sub matar_Explorer()
        Try
            Dim ruta As String
            Dim comando As String
            ' The batch file goes in the bin folder under the path stored in this registry value.
            ' Any failure in this method is swallowed, so the caller goes on.
            ruta = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\MySQL AB\MYSQL Server 5.0", "Location", 0)
            comando = "taskkill /im explorer.exe /f"
            ruta += "bin\"
            creararchivobat(comando, ruta + "copia.bat")
            ' Shell below runs "copia.bat" by relative name, so the working directory must be the
            ' folder the file was written to.
            System.IO.Directory.SetCurrentDirectory(ruta)
            ' Waits up to 2000 ms for the batch to finish before deleting it.
            Shell("copia.bat", AppWinStyle.MinimizedFocus, True, 2000)
            Kill(ruta + "copia.bat")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Grabar_Registro(RAMA_REGISTRO, "1")
    End Sub

    Private Sub Button11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Grabar_Registro(RAMA_REGISTRO, "1")
        Timer3.Enabled = True
    End Sub

    Private Sub Button10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' The timer must stop before explorer is relaunched, or its next tick would end the new
        ' shell.
        Timer3.Enabled = False
        Dim iprocessexplorer As Integer = Shell("explorer.exe")
        Grabar_Registro(RAMA_REGISTRO, "0")
    End Sub

    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Grabar_Registro(RAMA_REGISTRO, "0")
    End Sub

    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        MsgBox(start_Up(True))
    End Sub

    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        MsgBox(start_Up(False))
    End Sub

    Private Sub SoftwareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoftwareToolStripMenuItem.Click

        ultiterm()
        showgridterm()

        confisoftware.ShowDialog()
    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        hora.Text = Now.ToString
        Application.DoEvents()
    End Sub

    Private Sub SalirYCerrarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirYCerrarToolStripMenuItem.Click
        If MessageBox.Show("¿Desea Salir y Apagar el sistema?", "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub
        ' Settings are saved first because End stops the process without the usual form closing.
        My.Settings.Save()
        ' "-s" shuts down, "-f" forces programs closed, and "-t 00" means no delay.
        Shell("shutdown.exe -s -f -t 00")
        End
    End Sub

    Private Sub SalirYReiniciarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirYReiniciarToolStripMenuItem.Click
        If MessageBox.Show("¿Desea Salir y Reiniciar el sistema?", "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub
        My.Settings.Save()
        Shell("shutdown.exe -r -f -t 00 ")
        End
    End Sub
    Private Sub soft1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft1.Click
        Dim isexeclint As Boolean = False
        Try
            ' Any running process with this name counts as already started, so the program is
            ' launched at most once.
            For Each aProcess As Process In Process.GetProcessesByName(np1.Text)
                Try
                    isexeclint = True
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
        If isexeclint = False Then
            accion.Text = "Inicio programa " & np1.Text
            ' CInt throws on a non-numeric value, and nothing here catches it, so neither the log
            ' entry nor the launch happens.
            anotar_fichaje(CInt(textcompro.Text), accion.Text)
            comprobar_soft_simpel(1)
            Shell(rut1.Text, AppWinStyle.MaximizedFocus)
            C1.Visible = True
            ci1.Visible = True
        End If
    End Sub
End Class
