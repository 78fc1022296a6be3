Imports RENBELIX

''' <summary>
''' Users, departments, sections and schedules, run from Form1's menus through the forms' own
''' handlers, on the database that CrearBD created.
''' </summary>
<Collection("Programa")>
Public Class GestionTests

    Public Sub New(ByVal a As Arranque)
    End Sub

    Friend Shared ReadOnly Property F As Global.RENBELIX.My.MyProject.MyForms
        Get
            Return Global.RENBELIX.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Opens a dialog from a menu of Form1 (taken on the UI thread: My.Forms is per thread) and
    ''' runs accion on it; accion's failure comes back here. A dialog that closed itself must give
    ''' the main window back.
    ''' </summary>
    Friend Shared Sub Dialogo(ByVal menu As Func(Of ToolStripMenuItem), ByVal nombre As String, ByVal accion As Action(Of Form))
        Dim fallo As Exception = Nothing
        AlAbrir(nombre, Sub(fm)
                            Try
                                accion(fm)
                            Catch ex As Exception
                                fallo = ex
                            End Try
                            If fm.Visible Then fm.Close()
                        End Sub)
        Dim activa As Boolean
        EnUI(Sub()
                 Pulsar(menu())
                 activa = F.Form1.Enabled
             End Sub)
        If fallo IsNot Nothing Then Throw New Exception(fallo.ToString(), fallo)
        Assert.True(activa, nombre & " left the main window disabled")
    End Sub

    ''' <summary>The newest report of Form1.Exportar (c:\Informes\... is a plain file name here).</summary>
    Friend Shared Function Exportado() As String
        Return Directory.GetFiles(".", "c:\Informes\Informe - *.csv").OrderBy(Function(x) File.GetLastWriteTime(x)).Last()
    End Function

    Friend Shared Function Valor(ByVal sql As String, ParamArray v As Object()) As String
        Return CStr(Consulta(sql, v).Rows(0)(0))
    End Function

    Friend Shared Function Fila(ByVal sql As String, ParamArray v As Object()) As String()
        Return Consulta(sql, v).Rows(0).ItemArray.Select(Function(x) CStr(x)).ToArray()
    End Function

    Friend Shared Function Siguiente(ByVal tabla As String) As Integer
        Return CInt(Valor("SELECT IFNULL(MAX(id),0)+1 FROM renbelix." & tabla))
    End Function

    ''' <summary>Departamentos > Departamentos: a new department with the proposed code.</summary>
    Friend Shared Function NuevoDepartamento(ByVal desc As String) As Integer
        Dim cod As Integer
        Dialogo(Function() F.Form1.DepartametosToolStripMenuItem, "departamentos", Sub(fm)
            Dim d = DirectCast(fm, departamentos)
            cod = CInt(d.coddepartamento.Text)
            d.descdepartamento.Text = desc
            Pulsar(d.Button1)
        End Sub)
        Return cod
    End Function

    ''' <summary>Departamentos > Secciones: a new section in department dep.</summary>
    Friend Shared Function NuevaSeccion(ByVal dep As Integer, ByVal desc As String) As Integer
        Dim cod As Integer
        Dialogo(Function() F.Form1.SeccionesToolStripMenuItem, "secciones", Sub(fm)
            Dim s = DirectCast(fm, secciones)
            s.depsec.SelectedIndex = dep
            cod = CInt(s.codseccion.Text)
            s.descseccion.Text = desc
            Pulsar(s.Button1)
        End Sub)
        Return cod
    End Function

    ''' <summary>Usuarios > Nuevo usuario: fills altausuario, takes the finger (dedo) and saves; returns the proposed code.</summary>
    Friend Shared Function NuevoUsuario(ByVal nombre As String, ByVal dep As Integer, ByVal seccion As String, ByVal horario As Integer, ByVal dedo As String) As Integer
        ' A user deleted by another test leaves the counter past MAX(id)+1, the code that ultid
        ' proposes and the finger is taken for; a server restart puts it back there.
        Consulta("ALTER TABLE renbelix.usuarios AUTO_INCREMENT = 1")
        Dim cod As Integer
        Dim archivo As String = Path.Combine(Path.GetTempPath(), "dedo-" & Guid.NewGuid.ToString("N"))
        File.WriteAllText(archivo, dedo)
        Environment.SetEnvironmentVariable("RENBELIX_FINGER", archivo)
        Dialogo(Function() F.Form1.AltaDeUsuarioToolStripMenuItem, "altausuario", Sub(fm)
            Dim a = DirectCast(fm, altausuario)
            cod = CInt(a.codalta.Text)
            a.nombrealta.Text = nombre
            a.departamentoALTA.SelectedIndex = dep
            Dim i = a.seccionalta.FindStringExact(seccion)
            If i >= 0 Then a.seccionalta.SelectedIndex = i
            a.horarioALTA.SelectedIndex = horario
            a.CheckBox1.Checked = True
            Pulsar(a.Button1)
            Pulsar(a.Button2)
        End Sub)
        Environment.SetEnvironmentVariable("RENBELIX_FINGER", Nothing)
        File.Delete(archivo)
        Return cod
    End Function

    <Fact>
    Public Sub NuevoUsuarioGuardaDepartamentoSeccionYHorario()
        Dim dep = NuevoDepartamento("Almacen " & Now.Ticks)
        Dim sec = NuevaSeccion(dep, "Carga")
        Dim vistos As New List(Of String)
        ' The form as Form1 fills it; saving waits for the finger step (Label13).
        Dialogo(Function() F.Form1.AltaDeUsuarioToolStripMenuItem, "altausuario", Sub(fm)
            Dim a = DirectCast(fm, altausuario)
            vistos.AddRange({a.faltaalta.Text, CStr(a.seccionalta.Items(0)), CStr(a.departamentoALTA.Items(dep)), CStr(a.horarioALTA.SelectedItem), CStr(a.Button2.Enabled)})
            Pulsar(a.Button3)
        End Sub)
        Assert.Equal({Format(Now.Date, "yyyy-MM-dd"), "Escoja Departamento Primero", Valor("SELECT descripcion FROM renbelix.departamentos WHERE id=@p0", dep), "1", "False"}, vistos)

        Dim nuevo = Siguiente("usuarios")
        Dim cod = NuevoUsuario("Marta", dep, sec & " - Carga", 1, "dedo-marta-" & Guid.NewGuid.ToString)
        Assert.Equal(nuevo, cod)
        Assert.Equal({"Marta", CStr(dep), CStr(sec), "1", "1", "f"}, Fila("SELECT nombre, departamento, seccion, horario, activo, df FROM renbelix.usuarios WHERE id=@p0", cod))

        ' An empty name and no section chosen: Guardaralta stores what the form holds.
        cod = NuevoUsuario("", dep, "", 1, "dedo-vacio-" & Guid.NewGuid.ToString)
        Assert.Equal({"", "Escoja"}, Fila("SELECT nombre, seccion FROM renbelix.usuarios WHERE id=@p0", cod))
    End Sub

    <Fact>
    Public Sub NuevoUsuarioAbreSinHorarios()
        Consulta("RENAME TABLE renbelix.horarios TO renbelix.copia_horarios")
        Consulta("CREATE TABLE renbelix.horarios LIKE renbelix.copia_horarios")
        Try
            Dim elegido As Integer = -2
            Dialogo(Function() F.Form1.AltaDeUsuarioToolStripMenuItem, "altausuario", Sub(fm) elegido = DirectCast(fm, altausuario).horarioALTA.SelectedIndex)
            Assert.Equal(0, elegido)
        Finally
            Consulta("DROP TABLE renbelix.horarios")
            Consulta("RENAME TABLE renbelix.copia_horarios TO renbelix.horarios")
        End Try
    End Sub

    <Fact>
    Public Sub ListaDeUsuariosModificaExportaYBorra()
        Dim cod = NuevoUsuario("Pedro", 0, "", 1, "dedo-pedro-" & Guid.NewGuid.ToString)
        Dim csv As String = Nothing
        Dim avisos = Mensaje(Sub() Dialogo(Function() F.Form1.ListadoDeUsuariosToolStripMenuItem, "listusu", Sub(fm)
            Dim l = DirectCast(fm, listusu)
            Dim r = l.DataGrid1.Rows.Cast(Of DataGridViewRow).First(Function(x) CInt(x.Cells(0).Value) = cod).Index
            Llamar(l, "DataGrid1_CellClick1", l.DataGrid1, New DataGridViewCellEventArgs(0, r))
            Assert.Equal("Pedro", l.nombre.Text)
            Assert.Equal(1, l.horario.SelectedIndex)
            Assert.Equal(Data.ConnectionState.Closed, F.Form1.DBCon.State)
            Assert.False(l.nombre.Enabled)
            Pulsar(l.modi)
            l.nombre.Text = "Pedro Luis"
            l.telefono.Text = "600111222"
            Pulsar(l.guar)
            Assert.Equal("1", Valor("SELECT horario FROM renbelix.usuarios WHERE id=@p0", cod))
            Pulsar(l.Button5)
            csv = Exportado()
            Assert.Equal(l.DataGrid1.RowCount + 1, File.ReadAllLines(csv).Length)
            Dim huellas = NSDK.NSDK_GetNumDB()
            AlAbrir("", Sub(m) m.DialogResult = DialogResult.Yes)
            Pulsar(l.modi)
            Pulsar(l.Button2)
            Assert.Equal(huellas - 1, NSDK.NSDK_GetNumDB())
            Assert.DoesNotContain(l.DataGrid1.Rows.Cast(Of DataGridViewRow), Function(x) CInt(x.Cells(0).Value) = cod)
        End Sub))
        Consulta("ALTER TABLE renbelix.usuarios AUTO_INCREMENT = 1")
        Assert.Contains(File.ReadAllLines(csv), Function(x) x.StartsWith(cod & ";Pedro Luis;;600111222;"))
        Assert.Contains("Eliminado", avisos)
        Assert.Equal(0, Consulta("SELECT id FROM renbelix.usuarios WHERE id=@p0", cod).Rows.Count)
    End Sub

    <Fact>
    Public Sub DepartamentoYSeccionSeCreanYSeEditan()
        Dim dep = Siguiente("departamentos")
        Dim desc = "Compras " & Now.Ticks
        Dim avisos = Mensaje(Sub() Dialogo(Function() F.Form1.DepartametosToolStripMenuItem, "departamentos", Sub(fm)
            Dim d = DirectCast(fm, departamentos)
            Assert.Equal(CStr(dep), d.coddepartamento.Text)
            Pulsar(d.Button1)
            d.descdepartamento.Text = desc
            Pulsar(d.Button1)
            Llamar(d, "DataGrid2_CellContentDoubleClick", d.DataGrid2, New DataGridViewCellEventArgs(0, -1))
            Dim r = d.DataGrid2.Rows.Cast(Of DataGridViewRow).Single(Function(x) CInt(x.Cells(0).Value) = dep).Index
            Llamar(d, "DataGrid2_CellContentDoubleClick", d.DataGrid2, New DataGridViewCellEventArgs(0, r))
            Assert.Equal(desc, d.descdepartamenton.Text)
            d.descdepartamenton.Text = ""
            Pulsar(d.guardep)
            d.descdepartamenton.Text = desc & " y Ventas"
            Pulsar(d.guardep)
        End Sub))
        Assert.Equal(desc & " y Ventas", Valor("SELECT descripcion FROM renbelix.departamentos WHERE id=@p0", dep))

        Dim sec = Siguiente("secciones")
        avisos.AddRange(Mensaje(Sub() Dialogo(Function() F.Form1.SeccionesToolStripMenuItem, "secciones", Sub(fm)
            Dim s = DirectCast(fm, secciones)
            Assert.Equal(CStr(sec), s.codseccion.Text)
            s.descseccion.Text = "Caja"
            Pulsar(s.Button1)
            s.depsec.SelectedIndex = dep
            s.descseccion.Text = ""
            Pulsar(s.Button1)
            s.descseccion.Text = "Caja"
            Pulsar(s.Button1)
            Assert.Equal({CStr(sec)}, s.DataGrid3.Rows.Cast(Of DataGridViewRow).Select(Function(x) CStr(x.Cells(0).Value)))
            Llamar(s, "DataGrid3_CellContentDoubleClick", s.DataGrid3, New DataGridViewCellEventArgs(0, -1))
            Llamar(s, "DataGrid3_CellContentDoubleClick", s.DataGrid3, New DataGridViewCellEventArgs(0, 0))
            Assert.Equal(dep, s.depsecn.SelectedIndex)
            s.descseccionn.Text = "Caja central"
            Pulsar(s.guarsec)
        End Sub)))
        Assert.Equal({"Introduzca Descripdion del Departamento, por favor", "Introduzca Descripdion del Departamento, por favor",
                      "Seleccione Departamento, por favor", "Introduzca Descripccion de la Seccion, por favor"}, avisos)
        Assert.Equal({CStr(dep), "Caja central"}, Fila("SELECT ndepartamento, seccion FROM renbelix.secciones WHERE id=@p0", sec))
    End Sub

    <Fact>
    Public Sub HorarioSeCreaSeLeeYSeActualiza()
        Dim id = Siguiente("horarios")
        Dim avisos = Mensaje(Sub() Dialogo(Function() F.Form1.NuevoHorarioToolStripMenuItem, "Nhorario", Sub(fm)
            Dim n = DirectCast(fm, Nhorario)
            Assert.Equal(CStr(id), n.Numnhorario.Text)
            n.hentr1_0.Text = "2500"
            Llamar(n, "hentr1_0_Validating", n.hentr1_0, New ComponentModel.CancelEventArgs)
            n.hentr1_0.Text = "0900"
            n.hsal1_0.Text = "0800"
            Llamar(n, "hentr1_0_Validating", n.hentr1_0, New ComponentModel.CancelEventArgs)
            n.hsal1_0.Text = "1400"
            ' the checks run when a box is left, on every day: a bad Wednesday entry, a Tuesday
            ' exit before its entry on a day of one session, a Thursday second exit before its entry
            n.hentr1_2.Text = "2500"
            Llamar(n.hentr1_2, "OnValidating", New ComponentModel.CancelEventArgs)
            n.hentr1_2.Text = "0000"
            n.hentr1_1.Text = "0900"
            n.hsal1_1.Text = "0800"
            Llamar(n.hsal1_1, "OnValidating", New ComponentModel.CancelEventArgs)
            n.hsal1_1.Text = "1300"
            Llamar(n.hsal1_1, "OnValidating", New ComponentModel.CancelEventArgs)
            n.hentr2_3.Text = "1600"
            n.hsal2_3.Text = "1500"
            Llamar(n.hsal2_3, "OnValidating", New ComponentModel.CancelEventArgs)
            n.hentr2_3.Text = "0000"
            n.hsal2_3.Text = "0000"
            n.hentr2_0.Text = "1600"
            n.hsal2_0.Text = "1900"
            n.labo_0.Checked = True
            Pulsar(n.Button1)
        End Sub))
        Dim antes = " Error , hora salida anterior a hora de entrada"
        Assert.Equal({"Hora Erronea", antes, "Hora Erronea", antes, antes, "Nuevo horario guardado"}, avisos)
        Assert.Equal({"09:00", "14:00", "16:00", "19:00", "1", "0"}, Fila("SELECT lhe1, lhs1, lhe2, lhs2, ll, ml FROM renbelix.horarios WHERE id=@p0", id))

        avisos = Mensaje(Sub() Dialogo(Function() F.Form1.ListadoDeHorariosToolStripMenuItem, "listhorarios", Sub(fm)
            Dim h = DirectCast(fm, listhorarios)
            Pulsar(h.Button5)
            h.snhorario.SelectedIndex = -1
            Pulsar(h.Button5)
            Assert.False(h.GroupBox2.Visible)
            h.snhorario.SelectedIndex = id
            Pulsar(h.Button5)
            Assert.Equal({"09:00", "19:00", "True"}, {h.hentr1_0.Text, h.hsal2_0.Text, CStr(h.labo_0.Checked)})
            h.hsal2_0.Text = "2000"
            h.labo_1.Checked = True
            Pulsar(h.Button2)
        End Sub))
        Assert.Equal({"Por favor seleccione horario", "Por favor seleccione horario", "Cambios Guardados"}, avisos)
        Assert.Equal({"20:00", "1"}, Fila("SELECT lhs2, ml FROM renbelix.horarios WHERE id=@p0", id))
    End Sub

End Class
