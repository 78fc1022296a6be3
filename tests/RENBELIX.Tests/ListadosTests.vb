Imports RENBELIX
Imports RENBELIX.Tests.GestionTests

''' <summary>
''' Listings and incidences, run from Form1's menus on fichajes and incidences that the program's
''' own sign-in (Entrar/Salir) and incidence (listinci) code recorded.
''' </summary>
<Collection("Programa")>
Public Class ListadosTests

    Private Shared ana, luis As Integer
    Private Shared ReadOnly hoy As Date = Now.Date

    ''' <summary>
    ''' Once: Ana and Luis made by altausuario with their fingers; each enters and leaves (one
    ''' Entrada, one Salida) and opens and closes one incidence (Ana type 2, Luis type 3).
    ''' </summary>
    Public Sub New(ByVal a As Arranque)
        If ana <> 0 Then Return
        ana = GestionTests.NuevoUsuario("Ana hC", 0, "", 1, "dedo ana hC")
        luis = GestionTests.NuevoUsuario("Luis hC", 0, "", 1, "dedo luis hC")
        For Each u In {"ana", "luis"}
            ConDedo("dedo " & u & " hC", Function() F.Form1.Button1)
            Threading.Thread.Sleep(1100)
            ConDedo("dedo " & u & " hC", Function() F.Form1.Button2)
        Next
        Incidencia("dedo ana hC", 2)
        Threading.Thread.Sleep(1100)
        Incidencia("dedo ana hC", 2)
        Incidencia("dedo luis hC", 3)
        Incidencia("dedo luis hC", 3)
        ConDedo(Nothing, Function() F.Form1.Button1)
    End Sub

    ''' <summary>Usuarios > Marcar incidencia, on the UI thread: type tipo, then the finger (cancelled when refused).</summary>
    Friend Shared Sub MarcarIncidencia(ByVal dedo As String, ByVal tipo As Integer)
        AlAbrir("listinci", Sub(fm)
                                Dim l = DirectCast(fm, listinci)
                                l.linci.SelectedIndex = tipo
                                Pulsar(l.Button1)
                                If l.Visible Then Pulsar(l.Button2)
                            End Sub)
        Programa.Dedo(dedo)
        Pulsar(F.Form1.MarcarIncidenciaToolStripMenuItem)
        Programa.Dedo(Nothing)
    End Sub

    Friend Shared Sub Incidencia(ByVal dedo As String, ByVal tipo As Integer)
        EnUI(Sub() MarcarIncidencia(dedo, tipo))
    End Sub

    ''' <summary>Today in both date boxes, through the calendars' own handlers.</summary>
    Private Shared Sub FechasDeHoy(ByVal fm As Form, ByVal mc1 As MonthCalendar, ByVal mc2 As MonthCalendar)
        Llamar(fm, "MC1_DateChanged", mc1, New DateRangeEventArgs(hoy, hoy))
        Llamar(fm, "MC2_DateChanged", mc2, New DateRangeEventArgs(hoy, hoy))
    End Sub

    Private Shared Function Columna(ByVal g As DataGridView, ByVal nombre As String) As String()
        Return g.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(nombre).Value)).ToArray()
    End Function

    ''' <summary>Seconds of each Entrada-Salida pair of the user today, as the program stored them.</summary>
    Private Shared Function Pares(ByVal id As Integer) As List(Of Long)
        Dim entrada As Date, lista As New List(Of Long)
        For Each r As DataRow In Consulta("SELECT hora, es FROM renbelix.fichajes WHERE codusuario=@p0 AND fecha=@p1 ORDER BY id", id, hoy).Rows
            If CStr(r(1)) = "Entrada" Then entrada = CDate(r(0)) Else lista.Add(DateDiff("s", entrada, CDate(r(0))))
        Next
        Return lista
    End Function

    <Fact>
    Public Sub ListadoDeFichajesDeUnUsuarioYDeTodosConExportacion()
        Dim todos = CInt(Valor("SELECT COUNT(*) FROM renbelix.fichajes WHERE fecha=@p0", hoy))
        Dim lineas As String() = Nothing
        Dialogo(Function() F.Form1.ListadoDeFichaesToolStripMenuItem, "listfich", Sub(fm)
            Dim l = DirectCast(fm, listfich)
            FechasDeHoy(l, l.MC1, l.MC2)
            Assert.Equal(hoy.ToString("yyyy-MM-dd"), l.fechalistados1.Text)
            l.usuarioslistados.SelectedIndex = ana
            Pulsar(l.Button1)
            Assert.Equal({"Entrada", "Salida"}, Columna(l.DataGrid4, "ES"))
            Assert.Equal({"Ana hC", "Ana hC"}, Columna(l.DataGrid4, "usuario"))
            l.usuarioslistados.SelectedIndex = 0
            Pulsar(l.Button1)
            Assert.Equal(todos, l.DataGrid4.RowCount)
            Pulsar(l.Button2)
            lineas = File.ReadAllLines(Exportado())
        End Sub)
        Assert.Equal(todos + 1, lineas.Length)
        Assert.Contains(lineas, Function(x) x.Contains(";Ana hC;") AndAlso x.EndsWith(";Inicio Sesion;Entrada"))
    End Sub

    <Fact>
    Public Sub FichajesEmparejadosSumanLasHorasDeCadaPar()
        Dim avisos = Mensaje(Sub() Dialogo(Function() F.Form1.ListadoDeFichajesEmparejadosToolStripMenuItem, "fichemp", Sub(fm)
            Dim e = DirectCast(fm, fichemp)
            FechasDeHoy(e, e.MC1, e.MC2)
            Pulsar(e.Button1)
            e.usuariosempa.SelectedIndex = ana
            Pulsar(e.Button1)
            Dim p = Pares(ana)
            Assert.Equal(p, Columna(e.DataGrid4, "Horas_Trabajadas").Select(Function(x) CLng(CDate(x).TimeOfDay.TotalSeconds)))
            Assert.Equal("Total Horas Trabajadas : " & TimeSpan.FromSeconds(p.Sum()).ToString("hh\:mm\:ss"), e.thoras.Text)
        End Sub))
        Assert.Equal({"Por favor Seleccione Usuario"}, avisos)
    End Sub

    <Fact>
    Public Sub TotalesDeMasDe24HorasSeCuentanEnHoras()
        ' two shifts and two incidences of Luis of 13 hours each, on two past days
        Dim dias = {hoy.AddDays(-40), hoy.AddDays(-39)}
        For Each d In dias
            Consulta("INSERT INTO renbelix.fichajes (codusuario, usuario, fecha, hora, accion, es) VALUES (@p0, 'Luis hC', @p1, '06:00:00', 'Inicio Sesion', 'Entrada'), (@p0, 'Luis hC', @p1, '19:00:00', 'Fin sesion manual', 'Salida')", luis, d)
            Consulta("INSERT INTO renbelix.incidencias (codusuario, usuario, fecha, hora_inicio, hora_final, incidencia, nombre_incidencia) VALUES (@p0, 'Luis hC', @p1, '06:00:00', '19:00:00', 3, 'Incidencia')", luis, d)
        Next
        Dim fechas = Sub(fm As Form, mc1 As MonthCalendar, mc2 As MonthCalendar)
                         Llamar(fm, "MC1_DateChanged", mc1, New DateRangeEventArgs(dias(0), dias(0)))
                         Llamar(fm, "MC2_DateChanged", mc2, New DateRangeEventArgs(dias(1), dias(1)))
                     End Sub
        Try
            Dialogo(Function() F.Form1.ListadoDeFichajesEmparejadosToolStripMenuItem, "fichemp", Sub(fm)
                Dim e = DirectCast(fm, fichemp)
                fechas(e, e.MC1, e.MC2)
                e.usuariosempa.SelectedIndex = luis
                Pulsar(e.Button1)
                Assert.Equal("Total Horas Trabajadas : 26:00:00", e.thoras.Text)
            End Sub)
            Dialogo(Function() F.Form1.ListadoDeIncidenciasToolStripMenuItem, "Listadoinci", Sub(fm)
                Dim l = DirectCast(fm, Listadoinci)
                fechas(l, l.MC1, l.MC2)
                l.usuariosempa.SelectedIndex = luis
                Pulsar(l.Button1)
                Assert.Equal("Total Horas en Incidencias: 26:00:00", l.thoras.Text)
            End Sub)
        Finally
            Consulta("DELETE FROM renbelix.fichajes WHERE fecha IN (@p0, @p1)", dias(0), dias(1))
            Consulta("DELETE FROM renbelix.incidencias WHERE fecha IN (@p0, @p1)", dias(0), dias(1))
        End Try
    End Sub

    <Fact>
    Public Sub FichajesTotalesPorUsuario()
        Dialogo(Function() F.Form1.ListadoDeFichajesTotalesToolStripMenuItem, "fichtotal", Sub(fm)
            Dim t = DirectCast(fm, fichtotal)
            FechasDeHoy(t, t.MC1, t.MC2)
            Pulsar(t.Button1)
            Dim horas = Columna(t.DataGrid4, "Horas_Trabajadas")
            Dim ids = Columna(t.DataGrid4, "codusuario")
            Assert.Equal(CInt(Valor("SELECT COUNT(*) FROM renbelix.usuarios")), ids.Length)
            For Each u In {ana, luis}
                Assert.Equal(TimeSpan.FromSeconds(Pares(u).Sum()).ToString("hh\:mm\:ss"), horas(Array.IndexOf(ids, CStr(u))))
            Next
            Pulsar(t.Button2)
            Assert.False(t.Visible)
        End Sub)
    End Sub

    <Fact>
    Public Sub EmpleadosTrabajandoYAusentes()
        ConDedo("dedo luis hC", Function() F.Form1.Button1)
        Try
            Dialogo(Function() F.Form1.EmpleadosTrabajandoActualmenteToolStripMenuItem, "empleact", Sub(fm)
                Dim e = DirectCast(fm, empleact)
                Assert.Contains("Luis hC", e.ListBox1.Items.Cast(Of String))
                Assert.Contains("Ana hC", e.ListBox2.Items.Cast(Of String))
                Assert.Equal({CStr(e.ListBox1.Items.Count), CStr(e.ListBox2.Items.Count)}, {e.emplet.Text, e.emplea.Text})
                Assert.Equal(CInt(Valor("SELECT COUNT(*) FROM renbelix.usuarios")), e.ListBox1.Items.Count + e.ListBox2.Items.Count)
                Pulsar(F.Form1.Button2)
                Pulsar(e.Button1)
                Assert.Contains("Luis hC", e.ListBox2.Items.Cast(Of String))
                Pulsar(e.Button2)
            End Sub)
        Finally
            If Valor("SELECT df FROM renbelix.usuarios WHERE id=@p0", luis) = "d" Then EnUI(Sub() Pulsar(F.Form1.Button2))
        End Try
    End Sub

    <Fact>
    Public Sub TiposDeIncidenciaSeRenombran()
        Dim antes = Consulta("SELECT descripcion FROM renbelix.tipos_incidencia ORDER BY id").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray()
        Dim cajas = Function(t As tipoinici) {t.t1, t.t2, t.t3, t.t4, t.t5, t.t6, t.t7, t.t8, t.t9}
        Dialogo(Function() F.Form1.TiposDeIncidenciaToolStripMenuItem, "tipoinici", Sub(fm)
            Dim t = DirectCast(fm, tipoinici)
            Assert.Equal(antes.Take(9), cajas(t).Select(Function(c) c.Text))
            t.t1.Text = "Medico"
            Pulsar(t.Button2)
        End Sub)
        Assert.Equal(antes(0), Valor("SELECT descripcion FROM renbelix.tipos_incidencia WHERE id=1"))
        Try
            Dialogo(Function() F.Form1.TiposDeIncidenciaToolStripMenuItem, "tipoinici", Sub(fm)
                Dim t = DirectCast(fm, tipoinici)
                For i = 0 To 8
                    cajas(t)(i).Text = "Tipo " & (i + 1)
                Next
                Pulsar(t.Button1)
            End Sub)
            Assert.Equal(Enumerable.Range(1, 9).Select(Function(i) "Tipo " & i), Consulta("SELECT descripcion FROM renbelix.tipos_incidencia WHERE id<=9 ORDER BY id").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        Finally
            For i = 0 To 8
                Consulta("UPDATE renbelix.tipos_incidencia SET descripcion=@p0 WHERE id=@p1", antes(i), i + 1)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub IncidenciasSeListanConSusHorasYLasAbiertasSeVen()
        Dim avisos = Mensaje(Sub() Incidencia("dedo ana hC", 0))
        Dim fila = Consulta("SELECT hora_inicio, hora_final, nombre_incidencia FROM renbelix.incidencias WHERE codusuario=@p0", ana).Rows
        Assert.Equal(1, fila.Count)
        Dim s = DateDiff("s", CDate(fila(0)(0)), CDate(fila(0)(1)))
        avisos.AddRange(Mensaje(Sub() Dialogo(Function() F.Form1.ListadoDeIncidenciasToolStripMenuItem, "Listadoinci", Sub(fm)
            Dim l = DirectCast(fm, Listadoinci)
            FechasDeHoy(l, l.MC1, l.MC2)
            Pulsar(l.Button1)
            l.usuariosempa.SelectedIndex = ana
            Pulsar(l.Button1)
            Assert.Equal({"2"}, Columna(l.DataGrid4, "incidencia"))
            Assert.Equal({s}, Columna(l.DataGrid4, "Horas_de_Incidencia").Select(Function(x) CLng(CDate(x).TimeOfDay.TotalSeconds)))
            Assert.Equal(s, CLng(CDate(l.thoras.Text.Split({": "}, 2, StringSplitOptions.None)(1)).TimeOfDay.TotalSeconds))
        End Sub)))
        Assert.Equal({"Por favor seleccione la incidencia primero", "Por favor Seleccione Usuario"}, avisos)

        Incidencia("dedo luis hC", 4)
        Try
            Dialogo(Function() F.Form1.EmpleadosEnIncidenciaAcToolStripMenuItem, "empleinci", Sub(fm)
                Dim e = DirectCast(fm, empleinci)
                Assert.Contains("Luis hC" & vbTab & Valor("SELECT descripcion FROM renbelix.tipos_incidencia WHERE id=4"), e.ListBox1.Items.Cast(Of String))
                MarcarIncidencia("dedo luis hC", 4)
                Pulsar(e.Button1)
                Assert.DoesNotContain(e.ListBox1.Items.Cast(Of String), Function(x) x.StartsWith("Luis hC"))
                Pulsar(e.Button2)
            End Sub)
        Finally
            ConDedo(Nothing, Function() F.Form1.Button1)
        End Try
    End Sub

End Class
