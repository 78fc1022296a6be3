Imports System.Reflection
Imports Microsoft.Win32
Imports RENBELIX

<Collection("Programa")>
Public Class SoftwareTests

    ' The slot programs: copies of /bin/sleep under names of their own (rbxhb1..5), found by those
    ' names (mono names a process after its executable file, so a link would be "sleep").
    Private Shared ReadOnly carpetaProgramas As String = Path.Combine(Path.GetTempPath(), "hB-programas")

    Public Sub New(ByVal a As Arranque)
    End Sub

    ''' <summary>Archivo > Software: the programs hB prog 1..5 added once with Añadir (1 minute each).</summary>
    Private Shared Sub Ranuras()
        If CInt(Consulta("SELECT COUNT(*) FROM renbelix.confisoftware WHERE nombre LIKE 'hB prog %'").Rows(0)(0)) = 5 Then Return
        Directory.CreateDirectory(carpetaProgramas)
        For n = 1 To 5
            If Not File.Exists(Path.Combine(carpetaProgramas, "rbxhb" & n)) Then Process.Start("cp", "/bin/sleep " & Path.Combine(carpetaProgramas, "rbxhb" & n)).WaitForExit()
        Next
        AlAbrir("confisoftware", Sub(f)
                                     Dim c = DirectCast(f, confisoftware)
                                     For n = 1 To 5
                                         c.descdepartamento.Text = "hB prog " & n
                                         c.TextBox1.Text = Path.Combine(carpetaProgramas, "rbxhb" & n) & " 120"
                                         c.TextBox3.Text = "rbxhb" & n
                                         c.TextBox5.Text = "1"
                                         Pulsar(c.Button3)
                                     Next
                                     Pulsar(c.Button2)
                                 End Sub)
        EnUI(Sub() Pulsar(F1.SoftwareToolStripMenuItem))
    End Sub

    ''' <summary>A control, field or default form by its name (names differ only in case: C5, c6).</summary>
    Private Shared Function M(ByVal o As Object, ByVal nombre As String) As Object
        Dim b = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.IgnoreCase
        Dim p = o.GetType().GetProperty(nombre, b)
        Return If(p IsNot Nothing, p.GetValue(o), o.GetType().GetField(nombre, b).GetValue(o))
    End Function

    Private Shared Function Corriendo(ByVal n As Integer) As Integer
        Return Process.GetProcessesByName("rbxhb" & n).Length
    End Function

    Private Shared Sub Esperar(ByVal condicion As Func(Of Boolean))
        Dim fin = Now.AddSeconds(10)
        While Not condicion() AndAlso Now < fin
            Threading.Thread.Sleep(100)
        End While
        Assert.True(condicion())
    End Sub

    <Fact>
    Public Sub ConfigurarSoftwareLlenaLasRanuras()
        Ranuras()
        Assert.Equal({1, 2, 3, 4, 5}, Consulta("SELECT id FROM renbelix.confisoftware WHERE nombre LIKE 'hB prog %' ORDER BY id").Rows.Cast(Of System.Data.DataRow).Select(Function(r) CInt(r(0))))
        Dim mensajes = Mensaje(Sub()
                                   AlAbrir("confisoftware", Sub(f)
                                                                Dim c = DirectCast(f, confisoftware)
                                                                c.descdepartamento.Text = ""
                                                                Pulsar(c.Button3)
                                                                Dim fila = c.DataGrid2.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = 2).Index
                                                                Llamar(c, "DataGrid2_CellClick", c.DataGrid2, New DataGridViewCellEventArgs(0, -1))
                                                                Llamar(c, "DataGrid2_CellDoubleClick", c.DataGrid2, New DataGridViewCellEventArgs(0, c.DataGrid2.NewRowIndex))
                                                                Llamar(c.DataGrid2, "OnCellClick", New DataGridViewCellEventArgs(0, fila))
                                                                c.TextBox6.Text = "2"
                                                                Pulsar(c.guardep)
                                                                Pulsar(c.Button2)
                                                            End Sub)
                                   EnUI(Sub() Pulsar(F1.SoftwareToolStripMenuItem))
                               End Sub)
        Assert.Equal({"Introduzca Descripcion del Terminal", "Memorizado"}, mensajes)
        EnUI(Sub()
                 Assert.Equal("2", F1.tp2.Text)
                 Assert.Equal("hB prog 5", F1.soft5.Text)
                 Assert.Equal(Path.Combine(carpetaProgramas, "rbxhb5") & " 120", F1.rut5.Text)
                 Assert.Equal("rbxhb5", F1.np5.Text)
                 Assert.True(F1.Timer11.Enabled)
             End Sub)
    End Sub

    <Theory>
    <InlineData(1, 5, "aviso")>
    <InlineData(5, 11, "aviso5")>
    Public Sub ProgramaAvisaDevuelveTiempoYAcabaAlLimite(ByVal n As Integer, ByVal reloj As Integer, ByVal aviso As String)
        Ranuras()
        ConUsuario("Sol hB", False, 10, "dedo sol hB",
                   Sub(id)
                       ConDedo("dedo sol hB", Function() F1.Button1)
                       EnUI(Sub() Pulsar(M(F1, "soft" & n)))
                       Esperar(Function() Corriendo(n) = 1)
                       EnUI(Sub() Pulsar(M(F1, "soft" & n)))
                       Threading.Thread.Sleep(500)
                       Assert.Equal(1, Corriendo(n))
                       EnUI(Sub()
                                ' the test gives the seconds: the timer itself waits
                                Dim t As Timer = M(F1, "Timer" & reloj)
                                t.Enabled = False
                                Dim tic = Sub() Llamar(F1, "Timer" & reloj & "_Tick", F1, EventArgs.Empty)
                                Dim av As Form = M(Global.RENBELIX.My.MyProject.Forms, aviso)
                                For i = 1 To 10
                                    tic()
                                Next
                                Assert.True(av.Visible)
                                Assert.Equal("50", M(av, "seg").Text)
                                Pulsar(M(av, "Button1"))
                                Assert.False(av.Visible)
                                tic()
                                Assert.Equal("59", M(F1, "ci" & n).Text)
                                For i = 1 To 60
                                    tic()
                                Next
                                t.Enabled = True
                            End Sub)
                       Esperar(Function() Corriendo(n) = 0)
                       EnUI(Sub() Pulsar(F1.Button2))
                       Assert.Equal({"Inicio Sesion", "Inicio programa rbxhb" & n, "Fin programa rbxhb" & n & " exceso de tiempo", "Fin sesion manual"}, Fichajes(id))
                   End Sub)
    End Sub

    <Fact>
    Public Sub VariasCopiasCuentanUnaVezYAcabanJuntasAlLimite()
        Ranuras()
        ConUsuario("Eva hB", False, 10, "dedo eva hB",
                   Sub(id)
                       ConDedo("dedo eva hB", Function() F1.Button1)
                       For i = 1 To 2
                           Process.Start(Path.Combine(carpetaProgramas, "rbxhb4"), "120")
                       Next
                       Esperar(Function() Corriendo(4) = 2)
                       EnUI(Sub()
                                F1.Timer10.Enabled = False
                                For i = 1 To 10
                                    Llamar(F1, "Timer10_Tick", F1, EventArgs.Empty)
                                Next
                                Assert.Equal("50", F1.ci4.Text)
                                For i = 1 To 51
                                    Llamar(F1, "Timer10_Tick", F1, EventArgs.Empty)
                                Next
                                F1.Timer10.Enabled = True
                            End Sub)
                       Esperar(Function() Corriendo(4) = 0)
                       EnUI(Sub() Pulsar(F1.Button2))
                       Assert.Equal(2, Fichajes(id).Count(Function(a) a = "Fin programa rbxhb4 exceso de tiempo"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub BotonCCierraElProgramaAMano()
        Ranuras()
        ConUsuario("Noe hB", False, 10, "dedo noe hB",
                   Sub(id)
                       ConDedo("dedo noe hB", Function() F1.Button1)
                       EnUI(Sub()
                                Pulsar(F1.soft3)
                                Pulsar(F1.soft5)
                            End Sub)
                       Esperar(Function() Corriendo(3) = 1 AndAlso Corriendo(5) = 1)
                       EnUI(Sub()
                                Pulsar(F1.C3)
                                Pulsar(F1.C5)
                            End Sub)
                       Esperar(Function() Corriendo(3) = 0 AndAlso Corriendo(5) = 0)
                       EnUI(Sub() Pulsar(F1.Button2))
                       Assert.Equal({"Inicio Sesion", "Inicio programa rbxhb3", "Inicio programa rbxhb5", "Fin programa rbxhb3 manual", "Fin programa rbxhb5 manual", "Fin sesion manual"}, Fichajes(id))
                   End Sub)
    End Sub

    <Fact>
    Public Sub PoliticaDelAdministradorDeTareasYExplorer()
        Dim clave = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System"
        Dim registro = Path.Combine(Environment.CurrentDirectory, "stub-calls.log")
        EnUI(Sub()
                 Dim t3 = F1.Timer3.Enabled
                 Pulsar(F1.Button6)
                 Assert.Equal(1, Registry.GetValue(clave, "DisableTaskmgr", Nothing))
                 Pulsar(F1.Button7)
                 Assert.Equal(0, Registry.GetValue(clave, "DisableTaskmgr", Nothing))
                 Pulsar(F1.Button11)
                 Assert.Equal(1, Registry.GetValue(clave, "DisableTaskmgr", Nothing))
                 Assert.True(F1.Timer3.Enabled)
                 Pulsar(F1.Button10)
                 Assert.Equal(0, Registry.GetValue(clave, "DisableTaskmgr", Nothing))
                 Assert.False(F1.Timer3.Enabled)
                 F1.Timer3.Enabled = t3
             End Sub)
        Esperar(Function() File.Exists(registro) AndAlso File.ReadAllText(registro).Contains("explorer.exe"))
    End Sub

    <Fact>
    Public Sub ArrancarConWindowsAnadeYQuitaLaClave()
        Dim run = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
        Assert.Equal({"Ok .. clave añadida"}, Mensaje(Sub() EnUI(Sub() Pulsar(F1.Button8))))
        Using k = Registry.LocalMachine.OpenSubKey(run)
            Assert.Equal(Application.ExecutablePath, k.GetValue("RENBELIX"))
        End Using
        Assert.Equal({"Ok .. clave eliminada"}, Mensaje(Sub() EnUI(Sub() Pulsar(F1.Button9))))
        Using k = Registry.LocalMachine.OpenSubKey(run)
            Assert.Null(k.GetValue("RENBELIX"))
        End Using
    End Sub

    <Fact>
    Public Sub ListaLasVentanasDelEscritorio()
        ' only the watched program's window would be told in a message box
        Assert.Empty(Mensaje(Sub() EnUI(Sub() Pulsar(F1.Button12))))
        EnUI(Sub()
                 ' the title as GetWindowText leaves it in the 256-character buffer, up to its end mark
                 Assert.Contains(F1.Text & ChrW(0), F1.ComboBox1.Items.Cast(Of Object).Select(Function(x) CStr(x)))
             End Sub)
    End Sub

End Class
