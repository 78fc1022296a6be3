' Drives Form1's listing dialogs: menu handlers run fill routines and then show a dialog modally.
' Every database method here shares the form's DBCon connection. Each one closes it before calling
' Open, so a connection left open by an earlier call does not make Open throw, and closes it again
' at the end of its normal path. The user listing loads usuarios into edit fields and DataGrid1,
' and guardarlistusuarios writes the fields back and refreshes the grid. The paired listing
' rebuilds a table named temporal, pairs each exit punch with the latest entry for one user, and
' stores one row per pair through a second connection, DBCon2, before showing the table with
' summed totals.
Imports MySql.Data.MySqlClient
Imports System.Management
Imports System.Net.Sockets
Imports System.Web
Imports NBioBSPCOMLib

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads fichajes rows between the two date fields of listfich into its DataGrid4. The grid is
    ''' bound to the table's DefaultView, so the grid keeps the rows after the DataSet variable is
    ''' cleared.
    ''' </summary>
    Public Sub showgrid4()


        Dim tiempoInicial As Integer = 1
        Dim con6 As Integer
        Dim slda As MySqlDataAdapter
        Dim rs6 As IDataReader
        Dim DS6 As DataSet
        Dim sel6 As MySqlCommand
        Dim cmd12 As MySqlCommand
        Dim totalrow As Integer
        With listfich
            cmd12 = New MySqlCommand()
            cmd12.Connection = Me.DBCon
            If Not DBCon Is Nothing Then
                Me.DBCon.Close()
            End If
            Me.DBCon.Open()

            ' Index 0 of usuarioslistados means every user and every column. Any other index is
            ' sent as the user code itself, so index 3 queries codusuario "3". The list order must
            ' therefore match the stored codes.
            If .usuarioslistados.SelectedIndex = 0 Then
                cmd12.CommandText = "SELECT * FROM fichajes where fecha between @fecha1 And @fecha2"

            Else
                cmd12.CommandText = "SELECT usuario,fecha,hora,ES FROM fichajes where (codusuario = @codusuario)and (fecha between @fecha1 And @fecha2)"
                cmd12.Parameters.AddWithValue("@codusuario", CStr(.usuarioslistados.SelectedIndex))
            End If
            ' The date fields are sent as typed text, and MySQL BETWEEN includes both ends. The
            ' text must be in a form the server compares correctly against fecha.
            cmd12.Parameters.AddWithValue("@fecha1", .fechalistados1.Text)
            cmd12.Parameters.AddWithValue("@fecha2", .fechalistados2.Text)

            cmd12.CommandType = System.Data.CommandType.Text
            cmd12.Connection = Me.DBCon
            slda = New MySqlDataAdapter(cmd12)
            DS6 = New DataSet
            slda.Fill(DS6)
            .DataGrid4.DataSource = DS6.Tables(0).DefaultView
            DS6 = Nothing
            Me.DBCon.Close()
            totalrow = .DataGrid4.RowCount
            If con6 Mod 2 = 0 Then
                con6 = totalrow / 2
            Else
                con6 = (totalrow + 1) / 2
            End If

            If Not DBCon Is Nothing Then
                Me.DBCon.Close()
            End If
            Me.DBCon.Open()

            sel6 = New MySqlCommand()
            sel6.Connection = DBCon

            If .usuarioslistados.SelectedIndex = 0 Then
                sel6.CommandText = "SELECT * FROM fichajes where fecha between @fecha1 And @fecha2"
            Else
                sel6.CommandText = "SELECT usuario,fecha,hora,ES FROM fichajes where (codusuario = @codusuario)and (fecha between @fecha1 And @fecha2)"
                sel6.Parameters.AddWithValue("@codusuario", CStr(.usuarioslistados.SelectedIndex))
            End If
            sel6.Parameters.AddWithValue("@fecha1", .fechalistados1.Text)
            sel6.Parameters.AddWithValue("@fecha2", .fechalistados2.Text)
            sel6.CommandType = CommandType.Text
            Try
                rs6 = sel6.ExecuteReader

            Catch
                MsgBox("Error " & Err.Description)
                Exit Sub
            End Try
            DBCon.Close()
        End With
    End Sub

#Region "listados usuarios"
    ''' <summary>
    ''' The combo lists are filled before SHOWDATA because it sets SelectedIndex on horario and
    ''' departamento, and setting an index beyond a list's item count throws. The grid is then
    ''' filled, and ShowDialog blocks until listusu closes.
    ''' </summary>
    Private Sub ListadoDeUsuariosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListadoDeUsuariosToolStripMenuItem.Click
        llenardepartamentos()

        llenarseccioneslistado()
        llenarnumhorariosalta()
        SHOWDATA()

        showgrid()

        listusu.ShowDialog()

    End Sub
    ''' <summary>
    ''' Rebuilds the seccion combo from the secciones table. A prompt goes first when idioma is 0 or
    ''' 1, so the first section read lands at index 1. Any other idioma adds no prompt and shifts
    ''' every section down by one.
    ''' </summary>
    Private Sub llenarseccioneslistado()
        Dim rs3 As IDataReader
        Dim sel3 As MySqlCommand
        With listusu

            .seccion.Items.Clear()
            Select Case idioma
                Case 0
                    .seccion.Items.Add("Escoja Seccion")
                Case 1
                    .seccion.Items.Add("Select Section")
            End Select
            If Not DBCon Is Nothing Then
                Me.DBCon.Close()
            End If
            Me.DBCon.Open()
            sel3 = New MySqlCommand()
            sel3.Connection = Me.DBCon
            sel3.CommandText = "SELECT * FROM secciones"
            sel3.CommandType = System.Data.CommandType.Text

            Try
                rs3 = sel3.ExecuteReader
            Catch
                MsgBox("Error " & Err.Description)
                Exit Sub
            End Try
            ' Adds one item per row, in the order the server returns them, using the row's seccion
            ' column.
            Do While rs3.Read()
                .seccion.Items.Add(rs3("seccion"))
            Loop
            rs3 = Nothing
            Me.DBCon.Close()
        End With
    End Sub
    ''' <summary>
    ''' Reads every usuarios row into the same edit fields. After the loop the dialog therefore
    ''' shows the last row returned, and an empty table leaves the fields unchanged.
    ''' </summary>
    Private Sub SHOWDATA()
        Dim rs2 As IDataReader
        Dim sel2 As MySqlCommand
        Dim horacb As Integer
        With listusu


            If Not DBCon Is Nothing Then
                Me.DBCon.Close()
            End If
            Me.DBCon.Open()
            sel2 = New MySqlCommand()
            sel2.Connection = Me.DBCon
            sel2.CommandText = "SELECT * FROM usuarios"
            sel2.CommandType = System.Data.CommandType.Text

            Try
                rs2 = sel2.ExecuteReader
            Catch
                MsgBox("Error " & Err.Description)
                Exit Sub
            End Try
            Do While rs2.Read()

                .cod.Text = rs2("id")
                .nombre.Text = rs2("nombre")
                ' A null APELLIDOS leaves the field empty. The unguarded fields throw on a null
                ' value.
                Try
                    .apellidos.Text = rs2("APELLIDOS")
                Catch
                    .apellidos.Text = ""
                End Try
                .telefono.Text = rs2("telefono")
                .email.Text = rs2("email")
                .falta.Text = rs2("fechaalta")
                .CARGO.Text = rs2("CARGO")
                .ANACIMIENTO.Text = rs2("ANACIMIENTO")
                .INFOEXTRA.Text = rs2("INFOEXTRA")
                ' The stored HORARIO and DEPARTAMENTO values are used directly as list positions.
                ' They must be within the filled combo's range or the assignment throws.
                .horario.SelectedIndex() = rs2("HORARIO")
                .departamento.SelectedIndex() = rs2("DEPARTAMENTO")
                ' A null or out-of-range seccion is swallowed here, and the combo keeps its
                ' previous selection.
                Try
                    .seccion.SelectedIndex = rs2("seccion")
                Catch
                End Try
                ' Only an activo value of 1 ticks the box; 0 or any other number clears it.
                horacb = rs2("activo")
                If horacb = 1 Then
                    .Activo.Checked = True
                Else
                    .Activo.Checked = False
                End If
            Loop
            rs2 = Nothing
            Me.DBCon.Close()

        End With
    End Sub
    ''' <summary>
    ''' Binds every usuarios row to listusu.DataGrid1. If Fill fails, the error is shown and the
    ''' grid keeps its previous data source.
    ''' </summary>
    Public Sub showgrid()

        Dim da As MySqlDataAdapter
        Dim DS As DataSet
        Dim selDS As MySqlCommand
        With listusu


            selDS = New MySqlCommand()
            If Not DBCon Is Nothing Then
                Me.DBCon.Close()
            End If
            Me.DBCon.Open()
            selDS.Connection = Me.DBCon
            selDS.CommandText = "SELECT * FROM usuarios"
            selDS.CommandType = System.Data.CommandType.Text
            selDS.Connection = DBCon
            da = New MySqlDataAdapter(selDS)
            DS = New DataSet
            Try
                da.Fill(DS)
                .DataGrid1.DataSource = DS.Tables(0).DefaultView
            Catch
                MsgBox("Error " & Err.Description)
            End Try
            Me.DBCon.Close()

        End With
    End Sub

    ''' <summary>
    ''' Writes the dialog's fields back to the usuarios row whose ID equals the text in cod. The two
    ''' checkboxes become "1" or "0". The combos are saved as their selected index, so a combo with
    ''' nothing selected stores -1.
    ''' </summary>
    Public Sub guardarlistusuarios()

        Dim activocb As Integer
        Dim administradorcb As Integer
        Dim cmd2 As MySqlCommand
        With listusu
            If .Activo.Checked = True Then
                activocb = 1
            Else
                activocb = 0
            End If
            If .CheckBox2.Checked = True Then
                administradorcb = 1
            Else
                administradorcb = 0
            End If
            If Not DBCon Is Nothing Then
                Me.DBCon.Close()
            End If
            Me.DBCon.Open()

            cmd2 = New MySqlCommand()
            cmd2.CommandText = "update USUARIOS set usu_simpel=@usu_simpel, pass_simpel =@pass_simpel,min_max = @min_max, administrador = @administrador,nombre= @nombre, apellidos = @apellidos, telefono = @telefono, cargo = @cargo, infoextra = @infoextra,departamento = @departamento, seccion = @seccion, horario = @horario, activo = @activo Where ID = @id"
            cmd2.Parameters.AddWithValue("@usu_simpel", .u_sim.Text)
            cmd2.Parameters.AddWithValue("@pass_simpel", .p_sim.Text)
            cmd2.Parameters.AddWithValue("@min_max", .min_max.Text)
            cmd2.Parameters.AddWithValue("@administrador", CStr(administradorcb))
            cmd2.Parameters.AddWithValue("@nombre", .nombre.Text)
            cmd2.Parameters.AddWithValue("@apellidos", .apellidos.Text)
            cmd2.Parameters.AddWithValue("@telefono", .telefono.Text)
            cmd2.Parameters.AddWithValue("@cargo", .CARGO.Text)
            cmd2.Parameters.AddWithValue("@infoextra", .INFOEXTRA.Text)
            cmd2.Parameters.AddWithValue("@departamento", CStr(.departamento.SelectedIndex()))
            cmd2.Parameters.AddWithValue("@seccion", CStr(.seccion.SelectedIndex()))
            cmd2.Parameters.AddWithValue("@horario", CStr(.horario.SelectedIndex()))
            cmd2.Parameters.AddWithValue("@activo", CStr(activocb))
            cmd2.Parameters.AddWithValue("@id", .cod.Text)

            cmd2.CommandType = CommandType.Text
            cmd2.Connection = Me.DBCon
            ' Runs the update; no row changes when cod matches no ID.
            cmd2.ExecuteNonQuery()
            Me.DBCon.Close()
            ' Re-reads usuarios so DataGrid1 reflects the saved values.
            showgrid()


        End With
    End Sub

#End Region

    ''' <summary>
    ''' Fills the user list before the paired listing dialog opens.
    ''' </summary>
    Private Sub ListadoDeFichajesEmparejadosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListadoDeFichajesEmparejadosToolStripMenuItem.Click
        llenarusuarios()
        fichemp.ShowDialog()

    End Sub

    ''' <summary>
    ''' Builds the paired punch listing for the user chosen in fichemp.usuariosempa. Index 0 is the
    ''' prompt entry, so only a message is shown. Otherwise the table temporal is recreated, each
    ''' exit row is paired with the latest entry row, one row per pair is inserted, and the three
    ''' running totals are formatted into the dialog's labels.
    ''' </summary>
    Public Sub creartablatempfichajesemparaejados()
        Dim anticipo4 As Date
        Dim retraso4 As Date
        Dim cmd As MySqlCommand
        Dim cmd2 As MySqlCommand
        Dim es As String
        Dim fechacoinHora As Date
        Dim fechacoutHora As Date
        Dim tiempo_trabajadodate As Date
        Dim fecha4 As String
        Dim crearrtablatemp As String
        Dim tabla As String
        Dim fecha As Date
        Dim tiempo_trabajadodate2 As Date
        Dim tiempo_retrasoda As Date
        Dim tiempo_trabajadototal As Date
        Dim user As String
        Dim cmd3 As MySqlCommand
        Dim sumatotaltrabajadodias As String
        Dim sumatotaltrabajadohoras As String
        Dim sumatotaltrabajadominutos As String
        Dim sumatotaltrabajadosegundos As String
        Dim sumatotalretrasodias As String
        Dim sumatotalretrasohoras As String
        Dim sumatotalretrasominutos As String
        Dim sumatotalretrasosegundos As String
        Dim sumatotalgandadodias As String
        Dim sumatotalgandadohoras As String
        Dim sumatotalgandadominutos As String
        Dim sumatotalgandadosegundos As String

        Dim rs As IDataReader
        Dim sel As MySqlCommand
        Dim horas As Date
        If fichemp.usuariosempa.SelectedIndex = 0 Then
            Select Case idioma
                Case 0
                    MsgBox("Por favor Seleccione Usuario")
                Case 1
                    MsgBox("Please, Select User")
            End Select
        Else
            fecha = Now
            fecha4 = Format(fecha.Date, "yyyy/MM/dd")
            tabla = "temporal"
            Select Case idioma
                Case 0
                    ToolStripStatusLabel1.Text = "Procesando..."
                Case 1
                    ToolStripStatusLabel1.Text = "Procesing..."
            End Select
            ' Dropping a table that does not exist throws. The error is ignored so the first run
            ' also works; in that case the Catch skips the Close, and the block below closes
            ' before reopening.
            Try
                If Not DBCon Is Nothing Then
                    Me.DBCon.Close()

                End If
                Me.DBCon.Open()
                cmd2 = New MySqlCommand()
                cmd2.CommandText = "drop table " & tabla
                cmd2.CommandType = CommandType.Text
                cmd2.Connection = Me.DBCon
                cmd2.ExecuteNonQuery()
                Me.DBCon.Close()
            Catch
            End Try

            If Not DBCon Is Nothing Then
                Me.DBCon.Close()

            End If
            Me.DBCon.Open()
            ' The table starts with an auto-increment id only, and six varchar(40) columns are
            ' added next. Times are therefore stored as text, not as time values.
            crearrtablatemp = "CREATE TABLE `" + tabla + "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
            cmd = New MySqlCommand()
            cmd.CommandText = crearrtablatemp
            cmd.CommandType = CommandType.Text
            cmd.Connection = Me.DBCon
            cmd.ExecuteNonQuery()

            crearrtablatemp = "ALTER TABLE `" + tabla + "` ADD COLUMN `codusuario` varchar(40) NULL DEFAULT NULL;"
            cmd = New MySqlCommand()
            cmd.CommandText = crearrtablatemp
            cmd.CommandType = CommandType.Text
            cmd.Connection = Me.DBCon
            cmd.ExecuteNonQuery()

            crearrtablatemp = "ALTER TABLE `" + tabla + "` ADD COLUMN `usuario` varchar(40) NULL DEFAULT NULL;"
            cmd = New MySqlCommand()
            cmd.CommandText = crearrtablatemp
            cmd.CommandType = CommandType.Text
            cmd.Connection = Me.DBCon
            cmd.ExecuteNonQuery()

            crearrtablatemp = "ALTER TABLE `" + tabla + "` ADD COLUMN `fecha` varchar(40) NULL DEFAULT NULL;"
            cmd = New MySqlCommand()
            cmd.CommandText = crearrtablatemp
            cmd.CommandType = CommandType.Text
            cmd.Connection = Me.DBCon
            cmd.ExecuteNonQuery()

            crearrtablatemp = "ALTER TABLE `" + tabla + "` ADD COLUMN `Entrada` varchar(40) NULL DEFAULT NULL;"
            cmd = New MySqlCommand()
            cmd.CommandText = crearrtablatemp
            cmd.CommandType = CommandType.Text
            cmd.Connection = Me.DBCon
            cmd.ExecuteNonQuery()

            crearrtablatemp = "ALTER TABLE `" + tabla + "` ADD COLUMN `Salida` varchar(40) NULL DEFAULT NULL;"
            cmd = New MySqlCommand()
            cmd.CommandText = crearrtablatemp
            cmd.CommandType = CommandType.Text
            cmd.Connection = Me.DBCon
            cmd.ExecuteNonQuery()

            crearrtablatemp = "ALTER TABLE `" + tabla + "` ADD COLUMN `Horas_Trabajadas` varchar(40) NULL DEFAULT NULL;"
            cmd = New MySqlCommand()
            cmd.CommandText = crearrtablatemp
            cmd.CommandType = CommandType.Text
            cmd.Connection = Me.DBCon
            cmd.ExecuteNonQuery()
            Me.DBCon.Close()

            With fichemp

                sel = New MySqlCommand()
                If Not DBCon Is Nothing Then
                    Me.DBCon.Close()
                End If
                Me.DBCon.Open()
                sel.Connection = Me.DBCon
                ' Uses the same index-as-user-code rule as showgrid4. The query has no ORDER BY,
                ' so pairing follows the order in which the server returns rows.
                sel.CommandText = "SELECT * FROM fichajes where (codusuario = @codusuario) and (fecha between @fecha1 And @fecha2)"
                sel.Parameters.AddWithValue("@codusuario", CStr(.usuariosempa.SelectedIndex))
                sel.Parameters.AddWithValue("@fecha1", .fechalistadosemp1.Text)
                sel.Parameters.AddWithValue("@fecha2", .fechalistadosemp2.Text)
                sel.CommandType = System.Data.CommandType.Text
                Try
                    rs = sel.ExecuteReader
                Catch
                    MsgBox("Error " & Err.Description)
                    Exit Sub
                End Try
                ' A row whose ES is "Entrada" sets the entry time; any other ES value closes a
                ' pair with the latest entry. Two entries in a row keep only the second, and two
                ' exits in a row both pair with the same entry. The retraso and anticipo of every
                ' row, entry or exit, are added to their totals.
                Do While rs.Read()
                    user = rs("usuaRIO")
                    es = rs("ES")
                    fecha4 = rs("fecha")

                    Try
                        ' A null or missing retraso column throws and counts as zero for this
                        ' row. The same holds for anticipo4.
                        retraso4 = rs("retraso")

                    Catch
                        retraso4 = Nothing
                    End Try
                    Try
                        anticipo4 = rs("anticipo")

                    Catch
                        anticipo4 = Nothing
                    End Try


                    If es = "Entrada" Then

                        ' fechacoutHora and tiempo_trabajadodate2 start at the default Date,
                        ' midnight of day one, so they act as running sums of hours, minutes and
                        ' seconds.
                        fechacoinHora = rs("hora")
                        fechacoutHora = fechacoutHora.AddHours(retraso4.Hour)
                        fechacoutHora = fechacoutHora.AddMinutes(retraso4.Minute)
                        fechacoutHora = fechacoutHora.AddSeconds(retraso4.Second)

                        tiempo_trabajadodate2 = tiempo_trabajadodate2.AddHours(anticipo4.Hour)
                        tiempo_trabajadodate2 = tiempo_trabajadodate2.AddMinutes(anticipo4.Minute)
                        tiempo_trabajadodate2 = tiempo_trabajadodate2.AddSeconds(anticipo4.Second)

                    Else
                        horas = rs("hora")
                        ' When sTiempo throws, the reversed difference is taken from 24 hours. If
                        ' sTiempo(horas, fechacoinHora) gives 16:00, the result is 24 h minus 16
                        ' h, which is 08:00.
                        Try
                            tiempo_trabajadodate = sTiempo(fechacoinHora, horas)
                        Catch
                            tiempo_trabajadodate = "00:00:00"

                            tiempo_retrasoda = sTiempo(horas, fechacoinHora)

                            tiempo_trabajadodate = tiempo_trabajadodate.AddHours(24)
                            tiempo_trabajadodate = tiempo_trabajadodate.AddHours(-tiempo_retrasoda.Hour)
                            tiempo_trabajadodate = tiempo_trabajadodate.AddMinutes(-tiempo_retrasoda.Minute)
                            tiempo_trabajadodate = tiempo_trabajadodate.AddSeconds(-tiempo_retrasoda.Second)
                        End Try

                        ' Only the hour, minute and second of each pair are added, so any whole
                        ' days in a pair's time never reach the total.
                        tiempo_trabajadototal = tiempo_trabajadototal.AddHours(tiempo_trabajadodate.Hour)
                        tiempo_trabajadototal = tiempo_trabajadototal.AddMinutes(tiempo_trabajadodate.Minute)
                        tiempo_trabajadototal = tiempo_trabajadototal.AddSeconds(tiempo_trabajadodate.Second)

                        fechacoutHora = fechacoutHora.AddHours(retraso4.Hour)
                        fechacoutHora = fechacoutHora.AddMinutes(retraso4.Minute)
                        fechacoutHora = fechacoutHora.AddSeconds(retraso4.Second)

                        tiempo_trabajadodate2 = tiempo_trabajadodate2.AddHours(anticipo4.Hour)
                        tiempo_trabajadodate2 = tiempo_trabajadodate2.AddMinutes(anticipo4.Minute)
                        tiempo_trabajadodate2 = tiempo_trabajadodate2.AddSeconds(anticipo4.Second)

                        ' The insert needs its own connection because DBCon still holds the open
                        ' reader rs. A MySQL connection cannot run another command while a reader
                        ' on it is open.
                        If Not DBCon2 Is Nothing Then
                            Me.DBCon2.Close()
                        End If
                        Me.DBCon2.Open()
                        cmd3 = New MySqlCommand()
                        cmd3.CommandText = "INSERT INTO `" + tabla + "`(codusuario,usuario,fecha,entrada,salida, horas_trabajadas) values(@codusuario,@usuario,@fecha,@entrada,@salida, @horas_trabajadas)"
                        cmd3.Parameters.AddWithValue("@codusuario", CStr(.usuariosempa.SelectedIndex))
                        cmd3.Parameters.AddWithValue("@usuario", user)
                        cmd3.Parameters.AddWithValue("@fecha", fecha4)
                        ' CStr turns each Date into text in the current culture's format before it
                        ' is stored in the varchar columns.
                        cmd3.Parameters.AddWithValue("@entrada", CStr(fechacoinHora))
                        cmd3.Parameters.AddWithValue("@salida", CStr(horas))
                        cmd3.Parameters.AddWithValue("@horas_trabajadas", CStr(tiempo_trabajadodate))
                        cmd3.CommandType = CommandType.Text
                        cmd3.Connection = DBCon2
                        cmd3.ExecuteNonQuery()
                        Me.DBCon2.Close()

                    End If
                Loop
                rs = Nothing

                Me.DBCon.Close()

                ' The four parts are reset to "0" so that a total under one day gets no day hours
                ' added.
                sumatotaltrabajadodias = "0"
                sumatotaltrabajadohoras = "0"
                sumatotaltrabajadominutos = "0"
                sumatotaltrabajadosegundos = "0"

                ' Each whole day past the unset Date counts 24 hours. For example, a total of
                ' 9 h 5 min 3 s prints as "09:05:03" and one of 25 h as "25:00:00".
                If (tiempo_trabajadototal - Date.MinValue).Days > 0 Then
                    sumatotaltrabajadohoras = 24 * (tiempo_trabajadototal - Date.MinValue).Days
                End If
                sumatotaltrabajadohoras = Int(sumatotaltrabajadohoras) + tiempo_trabajadototal.Hour
                ' Only single digits are padded, so 5 hours gives "05" and 123 hours stays "123".
                If Len(sumatotaltrabajadohoras) = 1 Then
                    sumatotaltrabajadohoras = "0" & sumatotaltrabajadohoras
                End If
                sumatotaltrabajadominutos = tiempo_trabajadototal.Minute
                If Len(sumatotaltrabajadominutos) = 1 Then
                    sumatotaltrabajadominutos = "0" & sumatotaltrabajadominutos
                End If
                sumatotaltrabajadosegundos = tiempo_trabajadototal.Second
                If Len(sumatotaltrabajadosegundos) = 1 Then
                    sumatotaltrabajadosegundos = "0" & sumatotaltrabajadosegundos
                End If
                sumatotaltrabajadodias = sumatotaltrabajadohoras & ":" & sumatotaltrabajadominutos & ":" & sumatotaltrabajadosegundos

                ' fechacoutHora holds the summed retraso of every row, and it is formatted the
                ' same way as the worked total.
                sumatotalretrasodias = "0"
                sumatotalretrasohoras = "0"
                sumatotalretrasominutos = "0"
                sumatotalretrasosegundos = "0"

                If (fechacoutHora - Date.MinValue).Days > 0 Then
                    sumatotalretrasohoras = 24 * (fechacoutHora - Date.MinValue).Days
                End If
                sumatotalretrasohoras = Int(sumatotalretrasohoras) + fechacoutHora.Hour
                If Len(sumatotalretrasohoras) = 1 Then
                    sumatotalretrasohoras = "0" & sumatotalretrasohoras
                End If
                sumatotalretrasominutos = fechacoutHora.Minute
                If Len(sumatotalretrasominutos) = 1 Then
                    sumatotalretrasominutos = "0" & sumatotalretrasominutos
                End If
                sumatotalretrasosegundos = fechacoutHora.Second
                If Len(sumatotalretrasosegundos) = 1 Then
                    sumatotalretrasosegundos = "0" & sumatotalretrasosegundos
                End If
                sumatotalretrasodias = sumatotalretrasohoras & ":" & sumatotalretrasominutos & ":" & sumatotalretrasosegundos

                ' tiempo_trabajadodate2 holds the summed anticipo of every row, and it is
                ' formatted the same way.
                sumatotalgandadodias = "0"
                sumatotalgandadohoras = "0"
                sumatotalgandadominutos = "0"
                sumatotalgandadosegundos = "0"

                If (tiempo_trabajadodate2 - Date.MinValue).Days > 0 Then
                    sumatotalgandadohoras = 24 * (tiempo_trabajadodate2 - Date.MinValue).Days
                End If
                sumatotalgandadohoras = Int(sumatotalgandadohoras) + tiempo_trabajadodate2.Hour
                If Len(sumatotalgandadohoras) = 1 Then
                    sumatotalgandadohoras = "0" & sumatotalgandadohoras
                End If
                sumatotalgandadominutos = tiempo_trabajadodate2.Minute
                If Len(sumatotalgandadominutos) = 1 Then
                    sumatotalgandadominutos = "0" & sumatotalgandadominutos
                End If
                sumatotalgandadosegundos = tiempo_trabajadodate2.Second
                If Len(sumatotalgandadosegundos) = 1 Then
                    sumatotalgandadosegundos = "0" & sumatotalgandadosegundos
                End If
                sumatotalgandadodias = sumatotalgandadohoras & ":" & sumatotalgandadominutos & ":" & sumatotalgandadosegundos

                ' The grid is refreshed only after every pair has been inserted, so it shows the
                ' complete temporal table.
                showgrid5()

                ' The labels are set only when idioma is 0 or 1; any other value leaves them
                ' unchanged.
                Select Case idioma
                    Case 0
                        .tretraso.Text = "Total Horas Perdidas del Horario: " & sumatotalretrasodias
                        .tanticipo.Text = "Total Horas Añadidas al Horario: " & sumatotalgandadodias
                        .thoras.Text = "Total Horas Trabajadas : " & sumatotaltrabajadodias

                    Case 1
                        .thoras.Text = "Total Hours Worked:" & sumatotaltrabajadodias
                        .tretraso.Text = "Total Hours Lost Time:" & sumatotalretrasodias
                        .tanticipo.Text = "Total Overtime:" & sumatotalgandadodias
                End Select
                ' This line is reached only after the loop. An early Exit Sub on a reader error
                ' leaves the processing text in the status bar.
                Me.ToolStripStatusLabel1.Text = ""

            End With
        End If

    End Sub

    ''' <summary>
    ''' Adds two "H:M" strings. The first gives the starting hour and minute on a fixed day, and the
    ''' second is added on top of it. For example, "08:30" and "01:45" give 10:15, while "20:00" and
    ''' "05:00" wrap to 01:00 because only the time is returned. The first string needs hours 0 to
    ''' 23 and minutes 0 to 59, or the DateTime constructor throws. Any part after the second is
    ''' ignored, and text with fewer than two parts throws when indexed.
    ''' </summary>
    Public Function SumarHoras(ByVal h1 As String, ByVal h2 As String) As String
        Dim s1 As String = h1
        Dim separador1 As Char() = New Char(0) {}
        separador1(0) = ":"

        Dim arreglo1 As String() = s1.Split(separador1)

        Dim s2 As String = h2
        Dim separador2 As Char() = New Char(0) {}
        separador2(0) = ":"

        Dim arreglo2 As String() = s2.Split(separador2)

        Dim time As New DateTime(1900, 1, 1, Integer.Parse(arreglo1(0)), Integer.Parse(arreglo1(1)), 0)
        time = time.AddHours(Integer.Parse(arreglo2(0)))
        time = time.AddMinutes(Integer.Parse(arreglo2(1)))

        ' The result uses the current culture's short time format, so its text form varies by
        ' machine.
        Return time.ToShortTimeString

    End Function
    ''' <summary>
    ''' Binds the temporal table to fichemp.DataGrid4. If Fill fails, the error is shown and the
    ''' grid keeps its previous data source.
    ''' </summary>
    Private Sub showgrid5()
        Dim s As Integer

        Dim da2 As MySqlDataAdapter
        Dim DS2 As DataSet
        Dim selDS2 As MySqlCommand
        Dim cmd12 As MySqlCommand
        Dim rs As IDataReader
        With fichemp
            cmd12 = New MySqlCommand()
            If Not DBCon Is Nothing Then
                Me.DBCon.Close()
            End If
            Me.DBCon.Open()
            cmd12.Connection = Me.DBCon

            ' Reads every row that creartablatempfichajesemparaejados has just inserted, in the
            ' order the server returns them.
            cmd12.CommandText = "SELECT * FROM temporal"

            cmd12.CommandType = System.Data.CommandType.Text
            cmd12.Connection = Me.DBCon
            da2 = New MySqlDataAdapter(cmd12)
            DS2 = New DataSet
            Try
                da2.Fill(DS2)
                .DataGrid4.DataSource = DS2.Tables(0).DefaultView
            Catch
                MsgBox("Error " & Err.Description)
            End Try
            Me.DBCon.Close()


            If Not DBCon Is Nothing Then
                Me.DBCon.Close()
            End If
            Me.DBCon.Open()

            selDS2 = New MySqlCommand()
            selDS2.Connection = Me.DBCon
            selDS2.CommandText = "SELECT * FROM  temporal "
            selDS2.CommandType = System.Data.CommandType.Text

            Try
                rs = selDS2.ExecuteReader
            Catch
                MsgBox("Error " & Err.Description)
                Exit Sub
            End Try
            s = .DataGrid4.RowCount
            Me.DBCon.Close()

        End With

    End Sub

    ''' <summary>
    ''' Opens the CrearBD dialog modally; control returns here when it closes.
    ''' </summary>
    Private Sub CrearBaseDeDatosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrearBaseDeDatosToolStripMenuItem.Click
        CrearBD.ShowDialog()
    End Sub

    ''' <summary>
    ''' empleadostrabajando runs before the dialog opens, so empleact shows current data when
    ''' displayed.
    ''' </summary>
    Private Sub EmpleadosTrabajandoActualmenteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmpleadosTrabajandoActualmenteToolStripMenuItem.Click
        empleadostrabajando()
        empleact.ShowDialog()
    End Sub


End Class
