Imports RENBELIX

''' <summary>
''' Users and fingers made as a user makes them: Nuevo usuario (altausuario), then the finger
''' enrolled in Lista de usuarios (listusu); the finger on the reader is the stand-in's file.
''' </summary>
Public Module AyudaHuellas

    Private desde As Long

    Public ReadOnly Property F1 As Form1
        Get
            Return Global.RENBELIX.My.MyProject.Forms.Form1
        End Get
    End Property

    ''' <summary>Nuevo usuario, saved without a finger (the capture finds none); returns its id.</summary>
    Public Function NuevoUsuario(ByVal nombre As String, ByVal admin As Boolean, ByVal minutos As Integer) As Integer
        AlAbrir("altausuario", Sub(f)
                                   Dim a = DirectCast(f, altausuario)
                                   a.nombrealta.Text = nombre
                                   a.CheckBox1.Checked = True
                                   a.CheckBox2.Checked = admin
                                   a.min_max.Text = CStr(minutos)
                                   Dedo(Nothing)
                                   Pulsar(a.Button1)
                                   Pulsar(a.Button2)
                               End Sub)
        EnUI(Sub() Pulsar(F1.AltaDeUsuarioToolStripMenuItem))
        Return CInt(Consulta("SELECT MAX(id) FROM renbelix.usuarios WHERE nombre = @p0", nombre).Rows(0)(0))
    End Function

    ''' <summary>Lista de usuarios: picks the user's row, then accion(listusu) runs in the form.</summary>
    Public Sub EnListaDeUsuarios(ByVal id As Integer, ByVal accion As Action(Of listusu))
        AlAbrir("listusu", Sub(f)
                               Dim l = DirectCast(f, listusu)
                               Dim fila = l.DataGrid1.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = id).Index
                               Llamar(l.DataGrid1, "OnCellClick", New DataGridViewCellEventArgs(0, fila))
                               accion(l)
                               Pulsar(l.Button1)
                           End Sub)
        EnUI(Sub() Pulsar(F1.ListadoDeUsuariosToolStripMenuItem))
    End Sub

    ''' <summary>Modificar, Huella with the finger on the reader, Guardar (saves the fingerprint file).</summary>
    Public Sub Enrolar(ByVal id As Integer, ByVal contenido As String)
        EnListaDeUsuarios(id, Sub(l)
                                  Pulsar(l.modi)
                                  Dedo(contenido)
                                  Pulsar(l.Button3)
                                  Dedo(Nothing)
                                  Pulsar(l.guar)
                              End Sub)
    End Sub

    ''' <summary>Modificar, Borrar usuario answered Yes.</summary>
    Public Sub BorrarUsuario(ByVal id As Integer)
        EnListaDeUsuarios(id, Sub(l)
                                  Pulsar(l.modi)
                                  AlAbrir("", Sub(m) m.DialogResult = DialogResult.Yes)
                                  Pulsar(l.Button2)
                              End Sub)
        ' Nuevo usuario proposes the last id + 1: the next id is put back where the program expects it
        Consulta("ALTER TABLE renbelix.usuarios AUTO_INCREMENT = 1")
    End Sub

    ''' <summary>A user with an enrolled finger for the time of prueba(id), deleted afterwards.</summary>
    Public Sub ConUsuario(ByVal nombre As String, ByVal admin As Boolean, ByVal minutos As Integer, ByVal contenido As String, ByVal prueba As Action(Of Integer))
        desde = CLng(Consulta("SELECT IFNULL(MAX(id), 0) FROM renbelix.fichajes").Rows(0)(0))
        Dim id = NuevoUsuario(nombre, admin, minutos)
        Try
            Enrolar(id, contenido)
            prueba(id)
        Finally
            Dedo(Nothing)
            BorrarUsuario(id)
            ' its id comes back for the next user: its fichajes and incidences go with it
            Consulta("DELETE FROM renbelix.fichajes WHERE id > @p0", desde)
            Consulta("DELETE FROM renbelix.incidencias WHERE codusuario = @p0", id)
        End Try
    End Sub

    ''' <summary>The user's fichajes since ConUsuario made the user (ids of deleted users come back).</summary>
    Public Function Fichajes(ByVal id As Integer) As String()
        Return Consulta("SELECT accion FROM renbelix.fichajes WHERE codusuario = @p0 AND id > @p1 ORDER BY id", id, desde).Rows.Cast(Of System.Data.DataRow).Select(Function(r) CStr(r(0))).ToArray()
    End Function
End Module

Partial Public Class Escenarios
    ''' <summary>
    ''' A new start of an already set-up program, then Entrar with the finger hB-dedo.txt of the
    ''' working folder: the user shown is written to hB-reinicio.txt.
    ''' </summary>
    Public Shared Sub ReinicioConHuella()
        Dim f1 = Global.RENBELIX.My.MyProject.Forms.Form1
        f1.Show()
        Environment.SetEnvironmentVariable("RENBELIX_FINGER", Path.GetFullPath("hB-dedo.txt"))
        Pulsar(f1.Button1)
        File.WriteAllText("hB-reinicio.txt", f1.textcompro2.Text)
        Pulsar(f1.Button2)
    End Sub
End Class

<Collection("Programa")>
Public Class HuellasTests

    Public Sub New(ByVal a As Arranque)
    End Sub

    <Fact>
    Public Sub EntraConSuHuellaYSale()
        ConUsuario("Ana hB", True, 10, "dedo ana hB",
                   Sub(id)
                       ConDedo("dedo ana hB", Function() F1.Button1)
                       EnUI(Sub()
                                Assert.Equal(CStr(id), F1.textcompro.Text)
                                Assert.Equal("Ana hB", F1.textcompro2.Text)
                                Assert.True(F1.Timer7.Enabled)
                                Assert.True(F1.UsuariosToolStripMenuItem.Visible)
                                Assert.Equal("600", F1.seg_ses.Text)
                            End Sub)
                       ' an incidence opened and closed in the session leaves the sign-out a punch
                       ListadosTests.Incidencia("dedo ana hB", 1)
                       ListadosTests.Incidencia("dedo ana hB", 1)
                       EnUI(Sub() Pulsar(F1.Button2))
                       EnUI(Sub()
                                Assert.Equal("----", F1.textcompro.Text)
                                Assert.False(F1.Timer7.Enabled)
                                Assert.False(F1.UsuariosToolStripMenuItem.Visible)
                            End Sub)
                       Assert.Equal({"Inicio Sesion", "Fin sesion manual"}, Fichajes(id))
                       Assert.Equal("1", GestionTests.Valor("SELECT COUNT(*) FROM renbelix.incidencias WHERE codusuario = @p0", id))
                   End Sub)
    End Sub

    <Fact>
    Public Sub QuienNoEsAdministradorNoHeredaLaAdministracion()
        Dim pepe = NuevoUsuario("Pepe hB", False, 10)
        Try
            Enrolar(pepe, "dedo pepe hB")
            ConUsuario("Eva hB", True, 10, "dedo eva hB",
                       Sub(id)
                           ConDedo("dedo eva hB", Function() F1.Button1)
                           EnUI(Sub() Assert.True(F1.GroupBox6.Visible))
                           ConDedo("dedo pepe hB", Function() F1.FicharToolStripMenuItem)
                           EnUI(Sub()
                                    Assert.Equal("Pepe hB", F1.textcompro2.Text)
                                    Assert.False(F1.GroupBox6.Visible)
                                    Assert.False(F1.UsuariosToolStripMenuItem.Visible)
                                    Pulsar(F1.Button2)
                                End Sub)
                       End Sub)
        Finally
            BorrarUsuario(pepe)
        End Try
    End Sub

    <Fact>
    Public Sub ConElLectorHamsterCadaToqueEntraUnaVez()
        ConUsuario("Leo hB", False, 10, "dedo leo hB",
                   Sub(id)
                       EnUI(Sub()
                                ' Hamster II's reading loop never ends by itself: after two touches
                                ' the test stops it, and an unknown finger gives it its last turn
                                Dim toques = 0
                                Dim reloj As New System.Windows.Forms.Timer With {.Interval = 200}
                                AddHandler reloj.Tick, Sub()
                                                           If File.Exists(Environment.GetEnvironmentVariable("RENBELIX_FINGER")) Then Return
                                                           toques += 1
                                                           If toques = 3 Then
                                                               reloj.Stop()
                                                               GetType(Form1).GetField("CancelCapture", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(F1, True)
                                                           End If
                                                           Dedo(If(toques = 3, "dedo de nadie hB", "dedo leo hB"))
                                                       End Sub
                                reloj.Start()
                                F1.CheckBox1.Checked = True
                                F1.CheckBox1.Checked = False
                            End Sub)
                       Assert.Equal({"Inicio Sesion", "Inicio Sesion"}, Fichajes(id))
                       EnUI(Sub() Pulsar(F1.Button2))
                   End Sub)
    End Sub

    <Fact>
    Public Sub HuellaDesconocidaOSinDedoNoEntra()
        Dim filas = Consulta("SELECT COUNT(*) FROM renbelix.fichajes").Rows(0)(0)
        ConDedo("dedo de nadie hB", Function() F1.Button1)
        EnUI(Sub()
                 Assert.Equal("----", F1.textcompro.Text)
                 Assert.Equal("Desconocido", F1.textcompro2.Text)
                 Assert.False(F1.Timer7.Enabled)
             End Sub)
        Assert.Contains("No finger on the reader [1]", Mensaje(Sub() ConDedo(Nothing, Function() F1.Button1)))
        EnUI(Sub() Assert.Equal("----", F1.textcompro.Text))
        Assert.Equal(filas, Consulta("SELECT COUNT(*) FROM renbelix.fichajes").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub SesionAvisaA50SegundosYCaduca()
        ConUsuario("Eva hB", False, 1, "dedo eva hB",
                   Sub(id)
                       ConDedo("dedo eva hB", Function() F1.Button1)
                       EnUI(Sub()
                                Dim aviso = Global.RENBELIX.My.MyProject.Forms.aviso_ses
                                ' the test gives the seconds: the timer itself waits
                                Assert.True(F1.Timer7.Enabled)
                                F1.Timer7.Enabled = False
                                For i = 1 To 10
                                    Llamar(F1, "Timer7_Tick", F1, EventArgs.Empty)
                                Next
                                Assert.True(aviso.Visible)
                                Assert.Equal("Eva hB", aviso.ses.Text)
                                Assert.Equal("50", aviso.seg.Text)
                                For i = 1 To 49
                                    Llamar(F1, "Timer7_Tick", F1, EventArgs.Empty)
                                Next
                                Assert.False(aviso.Visible)
                                Assert.Equal("----", F1.textcompro.Text)
                            End Sub)
                       Assert.Equal({"Inicio Sesion", "Fin sesion exceso tiempo"}, Fichajes(id))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ComprobarNoAnotaYFicharAnotaEntradaYSalida()
        ConUsuario("Luis hB", False, 10, "dedo luis hB",
                   Sub(id)
                       ConDedo("dedo luis hB", Function() F1.ComprobacionDeHuellasToolStripMenuItem)
                       EnUI(Sub() Assert.Equal("Luis hB", F1.textcompro2.Text))
                       Assert.Empty(Fichajes(id))
                       ConDedo("dedo luis hB", Function() F1.FicharToolStripMenuItem)
                       Assert.Equal("d", Consulta("SELECT df FROM renbelix.usuarios WHERE id = @p0", id).Rows(0)(0))
                       ConDedo("dedo luis hB", Function() F1.MarcarFichajeToolStripMenuItem)
                       Assert.Equal("f", Consulta("SELECT df FROM renbelix.usuarios WHERE id = @p0", id).Rows(0)(0))
                       Assert.Equal(2, Fichajes(id).Length)
                       EnUI(Sub() Pulsar(F1.Button2))
                   End Sub)
    End Sub

    <Fact>
    Public Sub HuellaYaRegistradaSeRechazaYBorrarQuitaLaHuella()
        Dim cuenta As Integer = 0
        EnUI(Sub() cuenta = NSDK.NSDK_GetNumDB())
        ConUsuario("Rosa hB", False, 10, "dedo rosa hB",
                   Sub(id)
                       EnUI(Sub() Assert.Equal(CStr(cuenta + 1), Global.RENBELIX.My.MyProject.Forms.altausuario.Text1.Text.Trim()))
                       Dim otro = NuevoUsuario("Pablo hB", False, 10)
                       Try
                           Assert.Contains("Error: Huella ya registrada!!", Mensaje(Sub() Enrolar(otro, "dedo rosa hB")))
                           EnUI(Sub() Assert.Equal(cuenta + 1, NSDK.NSDK_GetNumDB()))
                       Finally
                           BorrarUsuario(otro)
                       End Try
                   End Sub)
        EnUI(Sub() Assert.Equal(cuenta, NSDK.NSDK_GetNumDB()))
        ConDedo("dedo rosa hB", Function() F1.Button1)
        EnUI(Sub() Assert.Equal("----", F1.textcompro.Text))
    End Sub

    <Fact>
    Public Sub LasHuellasSeCarganDelFicheroAlArrancar()
        ConUsuario("Teo hB", False, 10, "dedo teo hB",
                   Sub(id)
                       Dim copia = Path.Combine(Path.GetTempPath(), "renbelix-hB-" & Guid.NewGuid.ToString("N"))
                       FileIO.FileSystem.CopyDirectory(Environment.CurrentDirectory, copia)
                       File.WriteAllText(Path.Combine(copia, "hB-dedo.txt"), "dedo teo hB")
                       EnHijo("ReinicioConHuella", copia)
                       Assert.Equal("Teo hB", File.ReadAllText(Path.Combine(copia, "hB-reinicio.txt")))
                   End Sub)
    End Sub

End Class
