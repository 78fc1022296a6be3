' Handles the main form's menu actions for incident types, incident listings, employees' current
' state and work schedules, reading and writing MySQL tables through the shared DBCon connection,
' with DBCon2 for nested work. Each menu handler first runs a loader that fills another form
' (tipoinici, Listadoinci, empleinci, Nhorario, listhorarios) and then calls ShowDialog, so the
' dialog opens already populated. The database steps repeat one pattern: close DBCon if it is set,
' open it, run a command, close it. The incident listing rebuilds a scratch table, temporalinc, on
' every run and fills it row by row from incidencias, then binds a grid to it. Messages follow the
' shared idioma value, with Spanish for 0 and English for 1.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Net.Mail
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'sirve para cambiar el idioma

    Public Sub empleadostrabajando()

        ' Sorts every usuarios row into one of empleact's two list boxes by its df column: "d"
        ' goes to ListBox1 and any other value goes to ListBox2. Both lists are cleared first so
        ' that repeated calls don't pile up names.
        With empleact
            .ListBox1.Items.Clear()
            .ListBox2.Items.Clear()
            Dim objcmd As MySqlCommand
            Dim DR As IDataReader

            ' Closing before opening starts the method from a known state whatever an earlier call
            ' left behind, because Open on a connection that is already open throws.
            If (Not DBCon Is Nothing) Then DBCon.Close()
            DBCon.Open()
            objcmd = New MySqlCommand
            objcmd.Connection = DBCon
            objcmd.CommandText = "SELECT * FROM usuarios"
            objcmd.CommandType = CommandType.Text
            ' If the query fails, the error text is shown and the method leaves with both lists
            ' empty and the count labels unchanged.
            Try
                DR = objcmd.ExecuteReader
            Catch
                MsgBox("Error " & Err.Description)
                Exit Sub
            End Try

            While DR.Read
                ' Estado is not declared here, so after the loop it keeps the df value of the last
                ' row read.
                Estado = DR("df")
                If Estado = "d" Then
                    .ListBox1.Items.Add(DR("nombre"))
                Else
                    .ListBox2.Items.Add(DR("nombre"))
                End If
            End While
            DR.Close()
            DR = Nothing
            DBCon.Close()

            ' The counts are taken after the loop so they match the lists. For example, 3 rows
            ' with "d" and 5 other rows show 3 and 5.
            .emplet.Text = .ListBox1.Items.Count
            .emplea.Text = .ListBox2.Items.Count

            Dim objcmd2 As MySqlCommand
            Dim DR2 As IDataReader
            objcmd2 = New MySqlCommand
            objcmd2.Connection = DBCon

            If (Not DBCon Is Nothing) Then DBCon.Close()
            DBCon.Open()

            objcmd2.CommandText = "SELECT * FROM  usuarios "
            objcmd2.CommandType = CommandType.Text
            Try
                DR2 = objcmd2.ExecuteReader
            Catch
                MsgBox("Error " & Err.Description)
                Exit Sub
            End Try

            DBCon.Close()

        End With

    End Sub

    Private Sub FichajesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FichajesToolStripMenuItem.Click

    End Sub
#Region "Tipos de incidencias"
    ''' <summary>
    ''' The descriptions are loaded before the modal dialog opens, so its boxes show the stored
    ''' text.
    ''' </summary>
    Private Sub TiposDeIncidenciaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TiposDeIncidenciaToolStripMenuItem.Click
        SHOWDATAinci()
        tipoinici.ShowDialog()

    End Sub
    ''' <summary>
    ''' Copies each tipos_incidencia description into one of the nine boxes t1 to t9 on tipoinici by
    ''' matching the row's id. Rows with ids outside 1 to 9 are read but ignored, and a box whose id
    ''' has no row keeps its earlier text.
    ''' </summary>
    Private Sub SHOWDATAinci()
        With tipoinici
            Dim objcmd As MySqlCommand
            Dim DR As IDataReader

            If (Not DBCon Is Nothing) Then DBCon.Close()
            DBCon.Open()
            objcmd = New MySqlCommand
            objcmd.Connection = DBCon
            objcmd.CommandText = "SELECT * FROM tipos_incidencia"
            objcmd.CommandType = CommandType.Text
            Try
                DR = objcmd.ExecuteReader
            Catch
                MsgBox("Error " & Err.Description)
                Exit Sub
            End Try

            While DR.Read
                ' The id value read from the row is compared with the integer cases, so a row with
                ' id 4 fills t4.
                Select Case DR("id")
                    Case 1
                        .t1.Text = DR("descripcion")
                    Case 2
                        .t2.Text = DR("descripcion")
                    Case 3
                        .t3.Text = DR("descripcion")
                    Case 4
                        .t4.Text = DR("descripcion")
                    Case 5
                        .t5.Text = DR("descripcion")
                    Case 6
                        .t6.Text = DR("descripcion")
                    Case 7
                        .t7.Text = DR("descripcion")
                    Case 8
                        .t8.Text = DR("descripcion")
                    Case 9
                        .t9.Text = DR("descripcion")
                End Select

            End While
            DR.Close()
            DR = Nothing
            DBCon.Close()

        End With
    End Sub
    ''' <summary>
    ''' Writes the nine box texts back as nine separate UPDATEs for ID 1 to 9, the reverse of
    ''' SHOWDATAinci. An ID with no row updates nothing and raises no error.
    ''' </summary>
    Public Sub actualizarinci()
        With tipoinici

            Dim objcmd As MySqlCommand

            If (Not DBCon Is Nothing) Then DBCon.Close()
            DBCon.Open()
            objcmd = New MySqlCommand
            'ID=ID: indicamos que cognizca el ID
            objcmd.CommandText = "update tipos_incidencia set descripcion= @descripcion Where ID = '1'"
            ' The quoted '1' is compared by MySQL against the ID column after conversion to a
            ' number, so it matches the row with id 1.
            objcmd.Parameters.AddWithValue("@descripcion", .t1.Text)
            objcmd.CommandType = CommandType.Text
            objcmd.Connection = DBCon

            objcmd.ExecuteNonQuery()

            ' A new command is built for each update so that it holds only one @descripcion
            ' parameter. Calling AddWithValue again on the same command would add a second
            ' parameter with the same name.
            objcmd = New MySqlCommand
            objcmd.CommandText = "update tipos_incidencia set descripcion= @descripcion Where ID = '2'"
            objcmd.Parameters.AddWithValue("@descripcion", .t2.Text)
            objcmd.CommandType = CommandType.Text
            objcmd.Connection = DBCon

            objcmd.ExecuteNonQuery()

            objcmd = New MySqlCommand
            objcmd.CommandText = "update tipos_incidencia set descripcion= @descripcion Where ID = '3'"
            objcmd.Parameters.AddWithValue("@descripcion", .t3.Text)
            objcmd.CommandType = CommandType.Text
            objcmd.Connection = DBCon

            objcmd.ExecuteNonQuery()

            objcmd = New MySqlCommand
            objcmd.CommandText = "update tipos_incidencia set descripcion= @descripcion Where ID = '4'"
            objcmd.Parameters.AddWithValue("@descripcion", .t4.Text)
            objcmd.CommandType = CommandType.Text
            objcmd.Connection = DBCon

            objcmd.ExecuteNonQuery()

            objcmd = New MySqlCommand
            objcmd.CommandText = "update tipos_incidencia set descripcion= @descripcion Where ID = '5'"
            objcmd.Parameters.AddWithValue("@descripcion", .t5.Text)
            objcmd.CommandType = CommandType.Text
            objcmd.Connection = DBCon

            objcmd.ExecuteNonQuery()

            objcmd = New MySqlCommand
            objcmd.CommandText = "update tipos_incidencia set descripcion= @descripcion Where ID = '6'"
            objcmd.Parameters.AddWithValue("@descripcion", .t6.Text)
            objcmd.CommandType = CommandType.Text
            objcmd.Connection = DBCon

            objcmd.ExecuteNonQuery()

            objcmd = New MySqlCommand
            objcmd.CommandText = "update tipos_incidencia set descripcion= @descripcion Where ID = '7'"
            objcmd.Parameters.AddWithValue("@descripcion", .t7.Text)
            objcmd.CommandType = CommandType.Text
            objcmd.Connection = DBCon

            objcmd.ExecuteNonQuery()

            objcmd = New MySqlCommand
            objcmd.CommandText = "update tipos_incidencia set descripcion= @descripcion Where ID = '8'"
            objcmd.Parameters.AddWithValue("@descripcion", .t8.Text)
            objcmd.CommandType = CommandType.Text
            objcmd.Connection = DBCon

            objcmd.ExecuteNonQuery()

            objcmd = New MySqlCommand
            objcmd.CommandText = "update tipos_incidencia set descripcion= @descripcion Where ID = '9'"
            objcmd.Parameters.AddWithValue("@descripcion", .t9.Text)
            objcmd.CommandType = CommandType.Text
            objcmd.Connection = DBCon

            objcmd.ExecuteNonQuery()

            DBCon.Close()
        End With
    End Sub

#End Region
    ''' <summary>
    ''' llenarusuarios runs before the listing dialog opens.
    ''' </summary>
    Private Sub ListadoDeIncidenciasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListadoDeIncidenciasToolStripMenuItem.Click
        llenarusuarios()
        Listadoinci.ShowDialog()

    End Sub
    ''' <summary>
    ''' Builds a listing of one user's incidents between two dates. It drops and recreates
    ''' temporalinc, copies each matching incidencias row into it together with its duration, binds
    ''' the grid through showgrid6, and shows the summed hours. The position selected in
    ''' usuariosempa serves both as the test for "no user chosen" (index 0) and as the user code in
    ''' the query.
    ''' </summary>
    Public Sub creartablatinc()
        With Listadoinci
            ' Index 0 counts as no selection. For an idioma value other than 0 or 1 no message
            ' appears and nothing else happens.
            If .usuariosempa.SelectedIndex = 0 Then
                Select Case idioma
                    Case 0
                        MsgBox("Por favor Seleccione Usuario")
                    Case 1
                        MsgBox("Please select User")
                End Select
            Else
                ToolStripStatusLabel1.Text = "Procesando..."


                ' tabla is a shared variable joined into the DDL text, because query parameters
                ' can't stand in for table names.
                tabla = "temporalinc"


                ' The drop sits in an empty Catch so that the first run can go on when the table
                ' doesn't exist yet. Any other drop error is also ignored, and the CREATE below
                ' then raises an error of its own.
                Try
                    If (Not DBCon Is Nothing) Then DBCon.Close()
                    DBCon.Open()
                    Dim objcmd2 As MySqlCommand
                    objcmd2 = New MySqlCommand
                    objcmd2.CommandText = "drop table " + tabla
                    objcmd2.CommandType = CommandType.Text
                    objcmd2.Connection = DBCon
                    objcmd2.ExecuteNonQuery()

                    DBCon.Close()
                Catch
                End Try
                Dim sql As String
                Dim objcmd As MySqlCommand

                If (Not DBCon Is Nothing) Then DBCon.Close()
                DBCon.Open()
                Dim DR As IDataReader
                Dim fecha As DateTime
                Dim f3 As String
                Dim fechafinal As DateTime
                Dim hora1 As DateTime
                Dim id As String
                Dim Nombreincidencia As String
                Dim fechainterno As DateTime
                Dim tiempoincidencia As DateTime
                fechainterno = Now
                f3 = Format(fechainterno.Date, "yyyy/mm/dd")
                ' The table is created with only its auto-increment id, and each further column is
                ' added by its own ALTER. All of those columns are varchar(40), so dates and times
                ' are stored as the text that CStr produces.
                sql = "CREATE TABLE `RENBELIX`.`" + tabla + "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
                objcmd = New MySqlCommand
                objcmd.CommandText = sql
                objcmd.CommandType = CommandType.Text
                objcmd.Connection = DBCon
                objcmd.ExecuteNonQuery()
                sql = "ALTER TABLE `RENBELIX`.`" + tabla + "` ADD COLUMN `codusuario` varchar(40) NULL DEFAULT NULL;"
                objcmd = New MySqlCommand
                objcmd.CommandText = sql
                objcmd.CommandType = CommandType.Text
                objcmd.Connection = DBCon
                objcmd.ExecuteNonQuery()
                sql = "ALTER TABLE `RENBELIX`.`" + tabla + "` ADD COLUMN `usuario` varchar(40) NULL DEFAULT NULL;"
                objcmd = New MySqlCommand
                objcmd.CommandText = sql
                objcmd.CommandType = CommandType.Text
                objcmd.Connection = DBCon
                objcmd.ExecuteNonQuery()
                sql = "ALTER TABLE `RENBELIX`.`" + tabla + "` ADD COLUMN `fecha` varchar(40) NULL DEFAULT NULL;"
                objcmd = New MySqlCommand
                objcmd.CommandText = sql
                objcmd.CommandType = CommandType.Text
                objcmd.Connection = DBCon
                objcmd.ExecuteNonQuery()
                sql = "ALTER TABLE `RENBELIX`.`" + tabla + "` ADD COLUMN `incidencia` varchar(40) NULL DEFAULT NULL;"
                objcmd = New MySqlCommand
                objcmd.CommandText = sql
                objcmd.CommandType = CommandType.Text
                objcmd.Connection = DBCon
                objcmd.ExecuteNonQuery()
                sql = "ALTER TABLE `RENBELIX`.`" + tabla + "` ADD COLUMN `nombre_incidencia` varchar(40) NULL DEFAULT NULL;"
                objcmd = New MySqlCommand
                objcmd.CommandText = sql
                objcmd.CommandType = CommandType.Text
                objcmd.Connection = DBCon
                objcmd.ExecuteNonQuery()
                sql = "ALTER TABLE `RENBELIX`.`" + tabla + "` ADD COLUMN `Entrada` varchar(40) NULL DEFAULT NULL;"
                objcmd = New MySqlCommand
                objcmd.CommandText = sql
                objcmd.CommandType = CommandType.Text
                objcmd.Connection = DBCon
                objcmd.ExecuteNonQuery()
                sql = "ALTER TABLE `RENBELIX`.`" + tabla + "` ADD COLUMN `Salida` varchar(40) NULL DEFAULT NULL;"
                objcmd = New MySqlCommand
                objcmd.CommandText = sql
                objcmd.CommandType = CommandType.Text
                objcmd.Connection = DBCon
                objcmd.ExecuteNonQuery()
                sql = "ALTER TABLE `RENBELIX`.`" + tabla + "` ADD COLUMN `Horas_de_Incidencia` varchar(40) NULL DEFAULT NULL;"
                objcmd = New MySqlCommand
                objcmd.CommandText = sql
                objcmd.CommandType = CommandType.Text
                objcmd.Connection = DBCon
                objcmd.ExecuteNonQuery()

                DBCon.Close()
                ' totalhora is declared outside the loop and starts at DateTime's default value,
                ' Date.MinValue, which the total label later subtracts.
                Dim totalhora As DateTime

                If (Not DBCon Is Nothing) Then DBCon.Close()
                DBCon.Open()
                objcmd = New MySqlCommand
                objcmd.Connection = DBCon
                ' The user code is the selected index as text, joined into the query. The two date
                ' bounds are passed as parameters from the text of the date boxes, and BETWEEN
                ' includes both ends.
                objcmd.CommandText = "SELECT * FROM incidencias where (codusuario = '" +
                           CStr(.usuariosempa.SelectedIndex) + "') and (fecha between @fecha1 And @fecha2)"
                objcmd.Parameters.AddWithValue("@fecha1", .fechalistadosemp1.Text)
                objcmd.Parameters.AddWithValue("@fecha2", .fechalistadosemp2.Text)

                objcmd.CommandType = CommandType.Text
                Try
                    DR = objcmd.ExecuteReader
                Catch
                    MsgBox("Error " & Err.Description)
                    Exit Sub
                End Try

                While DR.Read

                    Dim nombre As String = DR("usuaRIO")
                    id = DR("incidencia")
                    fecha = DR("fecha")
                    Nombreincidencia = DR("nombre_incidencia")
                    fechainterno = Now
                    ' The end time defaults to the current time of day, so an incident that has no
                    ' Hora_final is measured up to now.
                    fechafinal = CDate(fechainterno.ToShortTimeString)
                    hora1 = DR("hora_inicio")
                    ' When Hora_final is null, CDate throws, the empty Catch swallows the error,
                    ' and the current time stays as the end.
                    Try
                        fechafinal = CDate(DR("Hora_final"))
                    Catch
                    End Try
                    ' If the duration can't be worked out, it counts as zero for this row.
                    Try
                        ' sTiempo is given the start time and the end time, and its result is
                        ' turned into a DateTime so its hour, minute and second parts can be added
                        ' below.
                        tiempoincidencia = CDate(sTiempo(hora1, fechafinal))
                    Catch
                        tiempoincidencia = Nothing
                    End Try
                    ' totalhora starts at DateTime's zero value and collects each duration as
                    ' hours, minutes and seconds. For example, 2:30:00 plus 1:45:00 gives 4:15:00.
                    ' Past 24 hours the extra goes into the date part, and the label below counts
                    ' it back in hours.
                    totalhora = totalhora.AddHours(tiempoincidencia.Hour)
                    totalhora = totalhora.AddMinutes(tiempoincidencia.Minute)
                    totalhora = totalhora.AddSeconds(tiempoincidencia.Second)
                    'INSERTAMOS HORAS TOTALES
                    If (Not DBCon2 Is Nothing) Then DBCon2.Close()
                    ' The insert runs on DBCon2 because DBCon still has the open reader DR, and a
                    ' connection can't run another command while a reader is open on it.
                    DBCon2.Open()
                    sql = "INSERT INTO " + tabla + " (codusuario,usuario,fecha,incidencia,nombre_incidencia, entrada,salida, horas_de_incidencia) values(" +
                    "@codusuario,@usuario,@fecha,@incidencia,@nombre_incidencia,@entrada,@salida,@horas_de_incidencia)"
                    objcmd = New MySqlCommand
                    objcmd.CommandText = sql
                    ' Each inserted row takes the selected index as codusuario, the same value
                    ' used to filter the rows.
                    objcmd.Parameters.AddWithValue("@codusuario", CStr(.usuariosempa.SelectedIndex))
                    objcmd.Parameters.AddWithValue("@usuario", nombre)
                    objcmd.Parameters.AddWithValue("@fecha", CStr(fecha))
                    objcmd.Parameters.AddWithValue("@incidencia", id)
                    objcmd.Parameters.AddWithValue("@nombre_incidencia", Nombreincidencia)
                    objcmd.Parameters.AddWithValue("@entrada", CStr(hora1))
                    objcmd.Parameters.AddWithValue("@salida", CStr(fechafinal))
                    objcmd.Parameters.AddWithValue("@horas_de_incidencia", CStr(tiempoincidencia))
                    objcmd.CommandType = CommandType.Text
                    objcmd.Connection = DBCon2
                    objcmd.ExecuteNonQuery()
                    DBCon2.Close()
                End While
                DR.Close()
                DR = Nothing
                DBCon.Close()
                ' showgrid6 runs only after DR and DBCon are closed, because it opens DBCon again
                ' for its own query.
                showgrid6()
                Select Case idioma
                    Case 0
                        ' The whole hours come from the span since Date.MinValue, so totals over
                        ' 24 hours keep counting, while minutes and seconds come from the format.
                        ' For example, a totalhora of day 2 at 03:15:20 gives 27 whole hours and
                        ' ":15:20", which shows as 27:15:20.
                        .thoras.Text = "Total Horas en Incidencias: " & Int((totalhora - Date.MinValue).TotalHours) & Format(totalhora, ":mm:ss")
                    Case 1
                        .thoras.Text = "Total Hours in Incidence: " & Int((totalhora - Date.MinValue).TotalHours) & Format(totalhora, ":mm:ss")
                End Select
                ToolStripStatusLabel1.Text = ""
            End If
        End With
    End Sub
    ''' <summary>
    ''' Reads all of temporalinc into a new DataSet and binds the default view of its first table to
    ''' DataGrid4, so the grid shows what creartablatinc has just written. If the fill fails, the
    ''' error is shown and the grid keeps its earlier source.
    ''' </summary>
    Private Sub showgrid6()
        With Listadoinci
            Dim objcmd3 As MySqlCommand
            objcmd3 = New MySqlCommand
            Dim adapter As MySqlDataAdapter
            Dim ds As DataSet
            If (Not DBCon Is Nothing) Then DBCon.Close()
            DBCon.Open()
            objcmd3.Connection = DBCon
            objcmd3.CommandText = "SELECT * FROM temporalinc"
            objcmd3.CommandType = CommandType.Text
            objcmd3.Connection = DBCon
            adapter = New MySqlDataAdapter(objcmd3)

            ds = New DataSet

            Try
                adapter.Fill(ds)

                .DataGrid4.DataSource = ds.Tables(0).DefaultView

            Catch
                MsgBox("Error " & Err.Description)
            End Try

            DBCon.Close()
        End With
    End Sub

#Region "SHOW EMPLEADOS EN INCIDENCIA"
    ''' <summary>
    ''' The list is filled before the modal dialog opens.
    ''' </summary>
    Private Sub EmpleadosEnIncidenciaAcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmpleadosEnIncidenciaAcToolStripMenuItem.Click
        empleadosincidencia()
        empleinci.ShowDialog()

    End Sub
    ''' <summary>
    ''' Lists the employees whose incident is still open. For each incidencias row with an empty or
    ''' null Hora_final, it looks up that type's description and adds the user name and the
    ''' description, separated by a tab, to empleinci's list.
    ''' </summary>
    Public Sub empleadosincidencia()
        With empleinci
            .ListBox1.Items.Clear()
            Dim desc As String
            Dim cabecera1 As String
            Select Case idioma
                Case 0
                    cabecera1 = "Empleado,Incidencia"
                Case 1
                    cabecera1 = "User ,Incidence"
            End Select

            Dim c1 As String = "0,80"

            With .ListBox1
                Dim objcmd As MySqlCommand
                Dim DR As IDataReader

                If (Not DBCon Is Nothing) Then DBCon.Close()
                DBCon.Open()
                objcmd = New MySqlCommand
                objcmd.Connection = DBCon
                objcmd.CommandText = "SELECT * FROM incidencias"
                objcmd.CommandType = CommandType.Text
                Try
                    DR = objcmd.ExecuteReader
                Catch
                    MsgBox("Error " & Err.Description)
                    Exit Sub
                End Try

                While DR.Read
                    ' desc is reset for each row. A null Hora_final makes the assignment throw,
                    ' and the empty Catch leaves desc as "", so null and empty both count as open.
                    desc = ""
                    Try
                        desc = DR("Hora_final")
                    Catch
                    End Try


                    If desc = "" Then
                        ' The type lookup uses DBCon2 because DBCon is still busy with the outer
                        ' reader DR.
                        If (Not DBCon2 Is Nothing) Then DBCon2.Close()
                        DBCon2.Open()
                        Dim objcmd2 As MySqlCommand
                        objcmd2 = New MySqlCommand
                        objcmd2.Connection = DBCon2
                        objcmd2.CommandText = "SELECT * FROM tipos_incidencia where id = @id;"
                        objcmd2.Parameters.AddWithValue("@id", DR("incidencia"))
                        objcmd2.CommandType = CommandType.Text
                        Dim DR2 As IDataReader
                        Try
                            DR2 = objcmd2.ExecuteReader
                        Catch
                            MsgBox("Error")
                            Exit Sub
                        End Try
                        While DR2.Read
                            ' The comma joining the two values is turned into a tab so the columns
                            ' line up. Any comma inside the name or the description becomes a tab
                            ' as well, so "A,B" plus "C" shows as three tab-separated parts.
                            .Items.Add(Replace(DR("usuaRIO") & "," & DR2("descripcion"), ",", Chr(9)))

                        End While
                        DR2.Close()
                        DR2 = Nothing
                        DBCon2.Close()

                    End If

                    Dim adapter As MySqlDataAdapter
                    Dim ds As DataSet

                    adapter = New MySqlDataAdapter(objcmd.CommandText, DBCon2)

                    ds = New DataSet

                    adapter.Fill(ds)


                End While
                DR.Close()
                DR = Nothing
                DBCon.Close()
            End With

        End With
    End Sub
#End Region


    ''' <summary>
    ''' ulthorario runs before the new-schedule dialog opens.
    ''' </summary>
    Private Sub NuevoHorarioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoHorarioToolStripMenuItem.Click
        ulthorario()
        Nhorario.ShowDialog()

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Show opens the form without blocking, unlike the ShowDialog calls in the menu handlers.
        inicio.Show()
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        registro.Show()

    End Sub
    ''' <summary>
    ''' Saves the Nhorario form as one Horarios row. For each weekday it stores two entry and exit
    ''' pairs plus a working-day flag. Control suffixes _0 to _6 map to the column prefixes L, M, X,
    ''' J, V, S and D, in the same order as the lunes to domingo variables.
    ''' </summary>
    Public Sub insertnhorario()
        With Nhorario
            ' Integer locals start at 0, so a day whose labo box is unchecked keeps 0 and a
            ' checked day gets 1.
            Dim lunes As Integer
            Dim martes As Integer
            Dim miercoles As Integer
            Dim jueves As Integer
            Dim viernes As Integer
            Dim sabado As Integer
            Dim domingo As Integer
            If .labo_0.Checked = True Then lunes = 1
            If .labo_1.Checked = True Then martes = 1
            If .labo_2.Checked = True Then miercoles = 1
            If .labo_3.Checked = True Then jueves = 1
            If .labo_4.Checked = True Then viernes = 1
            If .labo_5.Checked = True Then sabado = 1
            If .labo_6.Checked = True Then domingo = 1
            If (Not DBCon Is Nothing) Then DBCon.Close()
            DBCon.Open()
            Dim insert As String
            insert = "INSERT INTO RENBELIX.Horarios(LHE1,LHS1,LHE2,LHS2,LL,MHE1,MHS1,MHE2,MHS2,ML,XHE1,XHS1,XHE2,XHS2,XL,JHE1,JHS1,JHE2,JHS2,JL,VHE1,VHS1,VHE2,VHS2,VL,SHE1,SHS1,SHE2,SHS2,SL,DHE1,DHS1,DHE2,DHS2,DL) values( " +
            "@LHE1,@LHS1,@LHE2,@LHS2,@LL," +
            "@MHE1,@MHS1,@MHE2,@MHS2,@ML," +
            "@XHE1,@XHS1,@XHE2,@XHS2,@XL," +
            "@JHE1,@JHS1,@JHE2,@JHS2,@JL," +
            "@VHE1,@VHS1,@VHE2,@VHS2,@VL," +
            "@SHE1,@SHS1,@SHE2,@SHS2,@SL," +
            "@DHE1,@DHS1,@DHE2,@DHS2,@DL)"

            Dim objcmd As MySqlCommand
            objcmd = New MySqlCommand
            objcmd.CommandText = insert
            ' Entry and exit times go in exactly as typed in the text boxes, and nothing here
            ' checks their format.
            objcmd.Parameters.AddWithValue("@LHE1", .hentr1_0.Text)
            objcmd.Parameters.AddWithValue("@LHS1", .hsal1_0.Text)
            objcmd.Parameters.AddWithValue("@LHE2", .hentr2_0.Text)
            objcmd.Parameters.AddWithValue("@LHS2", .hsal2_0.Text)
            ' The day flags are passed as the strings "0" or "1".
            objcmd.Parameters.AddWithValue("@LL", CStr(lunes))
            objcmd.Parameters.AddWithValue("@MHE1", .hentr1_1.Text)
            objcmd.Parameters.AddWithValue("@MHS1", .hsal1_1.Text)
            objcmd.Parameters.AddWithValue("@MHE2", .hentr2_1.Text)
            objcmd.Parameters.AddWithValue("@MHS2", .hsal2_1.Text)
            objcmd.Parameters.AddWithValue("@ML", CStr(martes))
            objcmd.Parameters.AddWithValue("@XHE1", .hentr1_2.Text)
            objcmd.Parameters.AddWithValue("@XHS1", .hsal1_2.Text)
            objcmd.Parameters.AddWithValue("@XHE2", .hentr2_2.Text)
            objcmd.Parameters.AddWithValue("@XHS2", .hsal2_2.Text)
            objcmd.Parameters.AddWithValue("@XL", CStr(miercoles))
            objcmd.Parameters.AddWithValue("@JHE1", .hentr1_3.Text)
            objcmd.Parameters.AddWithValue("@JHS1", .hsal1_3.Text)
            objcmd.Parameters.AddWithValue("@JHE2", .hentr2_3.Text)
            objcmd.Parameters.AddWithValue("@JHS2", .hsal2_3.Text)
            objcmd.Parameters.AddWithValue("@JL", CStr(jueves))
            objcmd.Parameters.AddWithValue("@VHE1", .hentr1_4.Text)
            objcmd.Parameters.AddWithValue("@VHS1", .hsal1_4.Text)
            objcmd.Parameters.AddWithValue("@VHE2", .hentr2_4.Text)
            objcmd.Parameters.AddWithValue("@VHS2", .hsal2_4.Text)
            objcmd.Parameters.AddWithValue("@VL", CStr(viernes))
            objcmd.Parameters.AddWithValue("@SHE1", .hentr1_5.Text)
            objcmd.Parameters.AddWithValue("@SHS1", .hsal1_5.Text)
            objcmd.Parameters.AddWithValue("@SHE2", .hentr2_5.Text)
            objcmd.Parameters.AddWithValue("@SHS2", .hsal2_5.Text)
            objcmd.Parameters.AddWithValue("@SL", CStr(sabado))
            objcmd.Parameters.AddWithValue("@DHE1", .hentr1_6.Text)
            objcmd.Parameters.AddWithValue("@DHS1", .hsal1_6.Text)
            objcmd.Parameters.AddWithValue("@DHE2", .hentr2_6.Text)
            objcmd.Parameters.AddWithValue("@DHS2", .hsal2_6.Text)
            objcmd.Parameters.AddWithValue("@DL", CStr(domingo))
            objcmd.CommandType = CommandType.Text
            objcmd.Connection = DBCon

            objcmd.ExecuteNonQuery()
            DBCon.Close()
        End With
    End Sub

    ''' <summary>
    ''' The hour list is filled, and then GroupBox1 is made visible and GroupBox2 hidden, so the
    ''' dialog always opens on the first panel whatever was shown last time.
    ''' </summary>
    Private Sub ListadoDeHorariosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListadoDeHorariosToolStripMenuItem.Click
        llenarnumhorarios()
        listhorarios.GroupBox1.Visible = True
        listhorarios.GroupBox2.Visible = False

        listhorarios.ShowDialog()
    End Sub


End Class
