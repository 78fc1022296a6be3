Imports RENBELIX
Imports System.Reflection

''' <summary>
''' Starts of the program that end with End, or that must start from a given working folder:
''' another start in a copy of the fixture's folder, and the two exits of the Archivo menu.
''' </summary>
Partial Public Class Escenarios

    ''' <summary>A start in the current folder; what it shows is written to estado.txt.</summary>
    Public Shared Sub OtroArranque()
        Dim f = Global.RENBELIX.My.MyProject.Forms.Form1
        f.Show()
        Dim s = Global.RENBELIX.My.MySettings.Default
        File.WriteAllLines("estado.txt", {
            "checkbd=" & f.checkbd.Text, "P_Act=" & f.P_Act.Visible, "IAD=" & f.la_ID_IAD.Text,
            "menu=" & f.MenuStrip1.Enabled, "CheckBox2=" & f.CheckBox2.Checked, "CheckBox3=" & f.CheckBox3.Checked,
            "Archivo=" & f.ArchivoToolStripMenuItem.Text, "prueba=" & s.prueba, "empresa=" & s.empresa,
            "mensajes=" & String.Join("|", Mensajes)})
    End Sub

    Public Shared Sub SalirYApagar()
        Salir(Global.RENBELIX.My.MyProject.Forms.Form1.SalirYCerrarToolStripMenuItem)
    End Sub

    Public Shared Sub SalirYReiniciar()
        Salir(Global.RENBELIX.My.MyProject.Forms.Form1.SalirYReiniciarToolStripMenuItem)
    End Sub

    Private Shared Sub Salir(ByVal menu As ToolStripMenuItem)
        Global.RENBELIX.My.MyProject.Forms.Form1.Show()
        AdministracionTests.Contestar("Yes")
        Pulsar(menu)
    End Sub

End Class

''' <summary>
''' Issues 3 and 8: the licence gate, the database and the start's reports (IAD, update panel),
''' then codes and lock, settings, language, console, about, update, backup, tray and exit.
''' </summary>
<Collection("Programa")>
Public Class AdministracionTests
    Private ReadOnly arranque As Arranque
    Private Const Config As String = "c:\infoRENBELIX\configuracion\"

    Public Sub New(ByVal a As Arranque)
        arranque = a
    End Sub

    ''' <summary>The next message box gets a click on the button with that text.</summary>
    Friend Shared Sub Contestar(ByVal boton As String)
        AlAbrir("", Sub(f) f.Controls.OfType(Of Button).First(Function(b) b.Text = boton).PerformClick())
    End Sub

    ''' <summary>The next InputBox gets that text and OK.</summary>
    Private Shared Sub Teclear(ByVal texto As String)
        AlAbrir("", Sub(f)
                        f.Controls.OfType(Of TextBox).First().Text = texto
                        DirectCast(f.AcceptButton, Button).PerformClick()
                    End Sub)
    End Sub

    ''' <summary>A copy of the fixture's working folder (without the saved My.Settings when sinAjustes).</summary>
    Private Function CopiaDeLaCarpeta(ByVal sinAjustes As Boolean) As String
        Dim destino As String = Path.Combine(Path.GetTempPath(), "renbelix-" & Guid.NewGuid.ToString("N"))
        For Each d In Directory.GetDirectories(arranque.Carpeta, "*", SearchOption.AllDirectories)
            Directory.CreateDirectory(d.Replace(arranque.Carpeta, destino))
        Next
        Directory.CreateDirectory(destino)
        For Each a In Directory.GetFiles(arranque.Carpeta, "*", SearchOption.AllDirectories)
            If Not (sinAjustes AndAlso a.Contains("/.local/")) Then File.Copy(a, a.Replace(arranque.Carpeta, destino))
        Next
        Return destino
    End Function

    Private Shared Function Estado(ByVal carpeta As String) As Dictionary(Of String, String)
        Assert.Equal(SinEnd, EnHijo("OtroArranque", carpeta))
        Return File.ReadAllLines(Path.Combine(carpeta, "estado.txt")).ToDictionary(Function(l) l.Split("="c)(0), Function(l) l.Substring(l.IndexOf("="c) + 1))
    End Function

    Private Shared Function Guardado(ByVal carpeta As String, ByVal nombre As String) As String
        Return New encriptador().DesEncriptarCadena(File.ReadAllText(Path.Combine(carpeta, Config & nombre)))
    End Function

    <Fact>
    Public Sub RegistroRechazaPruebaYSerieIncompletasYSerieErronea()
        Dim vistos As New List(Of Boolean)
        EnUI(Sub()
                 Dim f = Global.RENBELIX.My.MyProject.Forms
                 Dim r = f.registro
                 r.Show()
                 Dim antes = {r.email.Text, r.registradoa.Text, r.nserie.Text, r.nmaquina.Text}
                 r.email.Text = "" : r.registradoa.Text = "Tienda Ana"
                 Pulsar(r.Button3)
                 vistos.Add(r.Label15.Visible)
                 r.email.Text = "ana@correo.example" : r.registradoa.Text = ""
                 Pulsar(r.Button3)
                 vistos.Add(r.Label18.Visible)
                 Pulsar(r.Button1)
                 vistos.Add(r.Label16.Visible)
                 r.registradoa.Text = "Tienda Ana" : r.nserie.Text = "RENBELIX-1-2-3-4"
                 Pulsar(r.Button1)
                 vistos.Add(r.Label17.Visible)
                 vistos.Add(Global.RENBELIX.My.MySettings.Default.registrado = "1")
                 r.Label17.Visible = False : r.Label18.Visible = False
                 r.email.Text = antes(0) : r.registradoa.Text = antes(1) : r.nserie.Text = antes(2) : r.nmaquina.Text = antes(3)
                 r.Hide()
                 f.Form1.Show()
             End Sub)
        Assert.Equal({True, True, True, True, False}, vistos)
    End Sub

    <Fact>
    Public Sub OtroArranqueLeeLaPruebaDeSusFicherosSeRegistraEnIADYOfreceLaActualizacion()
        ' without the saved My.Settings, what the trial stored comes back from its .dp files only
        Dim carpeta = CopiaDeLaCarpeta(sinAjustes:=True)
        Dim e = Estado(carpeta)
        Assert.DoesNotContain("form:registro", e("mensajes"))
        Assert.Equal("1", e("prueba"))
        Assert.Equal("Tienda Ana", e("empresa"))
        Assert.Equal("Base Datos version 1.18 - Ok", e("checkbd"))
        Dim filas = Consulta("SELECT id FROM base_interna.iadbdc946111b3 WHERE empresa = @p0 AND n_maquina = @p1 AND Software = 'RENBELIX'", "Tienda Ana", Guardado(carpeta, "maq.dp"))
        Assert.Contains(e("IAD"), filas.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("id"))))
        Assert.True(CInt(e("IAD")) >= 3008)
        Assert.Equal("True", e("P_Act"))
    End Sub

    <Fact>
    Public Sub ArranqueActualizaLaBaseDesdeLaVersionDeLaFila4()
        ' a database of version 1.12: the tables kept aside, then without what steps 1.12 to 1.17 add
        Dim tablas = {"incidencias", "CONFIsoftware", "USUARIOS", "fichajes"}
        For Each t In tablas
            Consulta("RENAME TABLE RENBELIX." & t & " TO RENBELIX.copia_" & t)
            Consulta("CREATE TABLE RENBELIX." & t & " LIKE RENBELIX.copia_" & t)
        Next
        Consulta("ALTER TABLE RENBELIX.incidencias DROP COLUMN nombre_incidencia")
        Consulta("ALTER TABLE RENBELIX.CONFIsoftware DROP COLUMN nombre_proceso, DROP COLUMN min_max, DROP COLUMN soft_simpel")
        Consulta("ALTER TABLE RENBELIX.USUARIOS DROP COLUMN Administrador, DROP COLUMN min_max, DROP COLUMN usu_simpel, DROP COLUMN pass_simpel")
        Consulta("DROP TABLE RENBELIX.fichajes")
        Consulta("UPDATE RENBELIX.CONFIGURACION SET valor = @p0 WHERE id = 4", "1.12")
        Try
            Dim e = Estado(CopiaDeLaCarpeta(sinAjustes:=False))
            Assert.Equal("Base Datos version 1.12 - Ok", e("checkbd"))
            ' every step ran: the tables have all the columns of the ones kept aside
            Dim columnas = Function(prefijo As String) Consulta("SELECT COUNT(*) FROM information_schema.columns WHERE table_schema = 'renbelix' AND table_name IN (" & String.Join(", ", tablas.Select(Function(t) "'" & prefijo & t.ToLower() & "'")) & ")").Rows(0)(0)
            Assert.Equal(columnas("copia_"), columnas(""))
            Assert.Equal("1.18b", Consulta("SELECT valor FROM RENBELIX.CONFIGURACION WHERE id = 4").Rows(0)(0))
        Finally
            Consulta("UPDATE RENBELIX.CONFIGURACION SET valor = @p0 WHERE id = 4", "1.18")
            For Each t In tablas
                Consulta("DROP TABLE IF EXISTS RENBELIX." & t)
                Consulta("RENAME TABLE RENBELIX.copia_" & t & " TO RENBELIX." & t)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub CrearNoRehaceUnaBaseExistenteYEliminarRechazaUnCodigoErroneo()
        Dim n As Integer
        EnUI(Sub()
                 Dim f = Global.RENBELIX.My.MyProject.Forms.Form1
                 n = Mensajes.Count
                 AlAbrir("CrearBD", Sub(c)
                                        Dim bd = DirectCast(c, CrearBD)
                                        bd.serv.Text = "localhost" : bd.pass.Text = ClaveBD
                                        Pulsar(bd.Button1)
                                        c.Close()
                                    End Sub)
                 Pulsar(f.CrearBaseDeDatosToolStripMenuItem)
                 Teclear("RENBELIX-1-2-3-4")
                 Pulsar(f.ElimiarBaseDeDatosToolStripMenuItem)
             End Sub)
        Assert.Equal({"Error de Conexion.", "Identificacion Erronea"}, Mensajes.Skip(n))
        Assert.Equal(1, Consulta("SELECT 1 FROM information_schema.tables WHERE table_schema = 'renbelix' AND table_name = 'usuarios'").Rows.Count)
    End Sub

    <Fact>
    Public Sub CodigosSeGuardanBloqueanYDesbloquean()
        Dim n As Integer
        Dim estados As New List(Of String)
        EnUI(Sub()
                 Dim f = Global.RENBELIX.My.MyProject.Forms.Form1
                 Dim grupos = {f.GroupBox2.Visible, f.GroupBox4.Visible, f.GroupBox6.Visible}
                 Dim textos = {f.est_Sis.Text, f.id.Text}
                 n = Mensajes.Count
                 f.pwa1.Text = "4321" : f.pwa2.Text = "4321" : f.pwy1.Text = "11" : f.pwu2.Text = "12"
                 Pulsar(f.Button4)
                 f.pwu2.Text = "11"
                 Pulsar(f.Button4)
                 estados.Add(Guardado(arranque.Carpeta, "c_a.dp") & "/" & Guardado(arranque.Carpeta, "c_u.dp"))
                 Pulsar(f.Button5)
                 estados.Add(f.MenuStrip1.Enabled & " " & f.est_Sis.Text)
                 f.Rb1.Checked = True : f.pass_usu_Ad.Text = "11"
                 Pulsar(f.Button3)
                 f.pass_usu_Ad.Text = "4321"
                 Pulsar(f.Button3)
                 estados.Add(f.MenuStrip1.Enabled & " " & f.est_Sis.Text)
                 Pulsar(f.Button5)
                 f.Rb2.Checked = True : f.pass_usu_Ad.Text = "11"
                 Pulsar(f.Button3)
                 estados.Add(f.MenuStrip1.Enabled & " " & f.est_Sis.Text & " " & f.BaseDeDatosToolStripMenuItem.Enabled)
                 ' back as the start left it: no codes, menu open
                 For Each t In {f.pwa1, f.pwa2, f.pwy1, f.pwu2} : t.Text = "" : Next
                 Pulsar(f.Button4)
                 f.Rb1.Checked = True : Pulsar(f.Button3)
                 f.GroupBox2.Visible = grupos(0) : f.GroupBox4.Visible = grupos(1) : f.GroupBox6.Visible = grupos(2)
                 f.est_Sis.Text = textos(0) : f.id.Text = textos(1)
             End Sub)
        Assert.Equal({"Los passwords no coinciden", "Memorizado", "Codigo de Adminstrador erroneo", "Memorizado"}, Mensajes.Skip(n))
        Assert.Equal({"4321/11", "False Sistema Bloqueado", "True Sistema de Administrador", "True Sistema de Usuario False"}, estados)
        Assert.Equal("", Guardado(arranque.Carpeta, "c_a.dp"))
    End Sub

    <Fact>
    Public Sub AjustesEIdiomaSeGuardanYLosLeeElSiguienteArranque()
        Dim carpeta As String = Nothing
        Dim textos As New List(Of String)
        Try
            EnUI(Sub()
                     Dim f = Global.RENBELIX.My.MyProject.Forms
                     f.configuracion.CheckBox1.Checked = True
                     f.configuracion.CheckBox2.Checked = True
                     textos.Add(Guardado(arranque.Carpeta, "h2.dp"))
                     f.configuracion.CheckBox2.Checked = False
                     f.Form1.CheckBox2.Checked = True
                     f.Form1.CheckBox3.Checked = True
                     f.Form1.pwa1.Text = "4321" : f.Form1.pwa2.Text = "4321" : f.Form1.pwy1.Text = "" : f.Form1.pwu2.Text = ""
                     Pulsar(f.Form1.Button4)
                     Pulsar(f.Form1.InglesToolStripMenuItem)
                     textos.Add(f.Form1.ArchivoToolStripMenuItem.Text & "/" & f.listhorarios.Button3.Text)
                     carpeta = CopiaDeLaCarpeta(sinAjustes:=True)
                 End Sub)
        Finally
            EnUI(Sub()
                     Dim f = Global.RENBELIX.My.MyProject.Forms
                     f.configuracion.CheckBox1.Checked = False
                     f.Form1.CheckBox2.Checked = False
                     f.Form1.CheckBox3.Checked = False
                     f.Form1.pwa1.Text = "" : f.Form1.pwa2.Text = ""
                     Pulsar(f.Form1.Button4)
                     Pulsar(f.Form1.EspañolToolStripMenuItem)
                     textos.Add(f.Form1.ArchivoToolStripMenuItem.Text & "/" & f.listhorarios.Button3.Text)
                 End Sub)
        End Try
        Assert.Equal({"1", "Files/Cancel", "Archivo/Cancelar"}, textos)
        Dim e = Estado(carpeta)
        Assert.Equal("False", e("menu"))
        Assert.Equal("True", e("CheckBox2"))
        Assert.Equal("True", e("CheckBox3"))
        Assert.Equal("Files", e("Archivo"))
        Assert.Equal("Database version 1.18 - Ok", e("checkbd"))
    End Sub

    <Fact>
    Public Sub ConsolaAceptaElCodigoDeLaHoraYRechazaOtro()
        Dim n As Integer
        Dim consola As String = ""
        EnUI(Sub()
                 Dim f = Global.RENBELIX.My.MyProject.Forms.Form1
                 n = Mensajes.Count
                 Teclear(Hex(Replace(Now.Date & Now.Hour, "/", "")))
                 AlAbrir("consola", Sub(c)
                                        consola = DirectCast(c, consola).TextBox2.Text
                                        c.Close()
                                    End Sub)
                 Pulsar(f.VerConsolaToolStripMenuItem)
                 Teclear("0")
                 f.ToolStripSplitButton1.PerformButtonClick()
             End Sub)
        Assert.Contains("Consola Iniciada", consola)
        Assert.Contains("Esperando comando...", consola)
        Assert.Equal({"Codigo de Acceso a Consola Erroneo"}, Mensajes.Skip(n))
    End Sub

    <Fact>
    Public Sub AcercaDeYPanelDeActualizacionMuestranLoQueElArranquePuso()
        Dim vistos As New List(Of String)
        EnUI(Sub()
                 Dim f = Global.RENBELIX.My.MyProject.Forms.Form1
                 AlAbrir("acercade", Sub(a)
                                         vistos.Add(DirectCast(a, acercade).version.Text & " " & DirectCast(a, acercade).versiondb.Text)
                                         a.Close()
                                     End Sub)
                 Pulsar(f.AcercaDeDCPRetailToolStripMenuItem1)
                 vistos.Add(CStr(f.P_Act.Visible))
                 AlAbrir("Actualizacion", Sub(a)
                                              vistos.Add(DirectCast(a, Actualizacion).soft.Text & " " & DirectCast(a, Actualizacion).ver.Text)
                                              a.Close()
                                          End Sub)
                 Pulsar(f.Label30)
             End Sub)
        Assert.Equal({"1.15.05 1.18b", "True", "RENBELIX 1.16.01"}, vistos)
    End Sub

    <Fact>
    Public Sub CopiaDeSeguridadGuardaLasTablasEnElFicheroElegido()
        Dim fichero = Path.Combine(Path.GetTempPath(), "renbelix-copia-" & Guid.NewGuid.ToString("N") & ".sql")
        Dim etiqueta As String = ""
        EnUI(Sub()
                 AlAbrir("copia", Sub(c)
                                      Dim co = DirectCast(c, copia)
                                      ' mono's save dialog: its file name box and its Save button
                                      AlAbrir("", Sub(d)
                                                      Dim dlg = d.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
                                                      Dim campo = Function(nombre As String) GetType(FileDialog).GetField(nombre, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dlg)
                                                      DirectCast(campo("fileNameComboBox"), ComboBox).Text = fichero
                                                      DirectCast(campo("openSaveButton"), Button).PerformClick()
                                                  End Sub)
                                      Pulsar(co.Button1)
                                      etiqueta = co.Label1.Text
                                      c.Close()
                                  End Sub)
                 Pulsar(Global.RENBELIX.My.MyProject.Forms.Form1.CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem)
             End Sub)
        Assert.Equal("Copia guardada en " & fichero, etiqueta)
        Dim volcado = File.ReadAllText(fichero)
        Assert.Contains("CREATE TABLE `usuarios`", volcado, StringComparison.OrdinalIgnoreCase)
        Assert.Contains("INSERT INTO `configuracion`", volcado, StringComparison.OrdinalIgnoreCase)
    End Sub

    <Fact>
    Public Sub BandejaOcultaYMuestraYSalirSinConfirmarSigue()
        Dim log = Path.Combine(arranque.Carpeta, "stub-calls.log")
        Dim antes = File.ReadAllText(log)
        Dim visible As New List(Of Boolean)
        EnUI(Sub()
                 Dim f = Global.RENBELIX.My.MyProject.Forms.Form1
                 Pulsar(f.RestaurarDCPRetailToolStripMenuItem)
                 visible.Add(f.Visible)
                 Llamar(f.NotifyIcon1, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                 visible.Add(f.Visible)
                 Contestar("No")
                 Pulsar(f.SalirYCerrarToolStripMenuItem)
                 visible.Add(f.Visible)
             End Sub)
        Assert.Equal({False, True, True}, visible)
        Assert.Equal(antes, File.ReadAllText(log))
    End Sub

    <Theory>
    <InlineData("SalirYApagar", "shutdown.exe -s -f -t 00")>
    <InlineData("SalirYReiniciar", "shutdown.exe -r -f -t 00")>
    Public Sub SalirConfirmadoLlamaAShutdownYTermina(ByVal escenario As String, ByVal llamada As String)
        Dim carpeta = CopiaDeLaCarpeta(sinAjustes:=False)
        File.Delete(Path.Combine(carpeta, "stub-calls.log"))
        Assert.NotEqual(SinEnd, EnHijo(escenario, carpeta))
        Assert.EndsWith(" " & llamada, File.ReadAllText(Path.Combine(carpeta, "stub-calls.log")).TrimEnd())
    End Sub

End Class
