' A single click handler runs the whole install in one pass, from top to bottom. Unless CheckBox1
' is checked, it opens a root connection to the server typed in serv and runs a fixed sequence of
' 162 SQL statements that create the schema, its tables and their seed rows, moving PB through
' fixed milestones on the way. It then copies the serv, pass and rut boxes into the default Form1
' and into My.Settings. From My.Settings it passes each value through EncriptarCadena and writes
' the result to its own file. The settings are saved before shutdown.exe is launched and End stops
' the process. The class fields x and y are shared state only as counters for the two seeding
' loops.
Imports MySql.Data.MySqlClient
Imports System.IO

''' <summary>
''' A setup form. It creates the RENBELIX schema and its default rows as root, stores the server,
''' password and shared folder in My.Settings and in three encrypted files, and then restarts the
''' machine.
''' </summary>
Public Class CrearBD
    ''' <summary>
    ''' x and y are used only as loop counters in the seeding loops below.
    ''' </summary>
    Dim x As Integer
    Dim y As Integer
    ''' <summary>
    ''' Work runs in three stages that must stay in this order: the optional schema build, the copy
    ''' of the three text boxes into Form1 and My.Settings, and the three file writes followed by
    ''' the restart. Only a failed CREATE DATABASE has a handled early exit. Any other database,
    ''' settings or file exception leaves the handler, so every later stage is skipped. The files
    ''' are written from My.Settings, not from the text boxes, so the settings assignments must stay
    ''' ahead of the file writes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' When CheckBox1 is checked, no database work is done. Execution falls through to the
        ' settings, files and restart below, using whatever is in the text boxes.
        If CheckBox1.Checked = True Then
        Else
        ' The bar is shown only while the database is being built and is hidden again once PB
        ' reaches 100.
        PB.Visible = True 
        ' Maximum and Minimum are set before any Value is assigned, so each milestone used below,
        ' from 10 to 100, falls inside the 0 to 100 range. A ProgressBar throws
        ' ArgumentOutOfRangeException for a Value outside its range, so a new milestone above 100
        ' would end the handler.
        PB.Maximum = 100
        PB.Minimum = 0
        ' A fresh MySqlCommand is created for every statement and held in this one variable. Each
        ' command points at the same connection, so all statements run in one session, one after
        ' another, in the order they are written.
        Dim mysqlTempo As MySqlCommand
        Dim ssql As String
        Dim sconexion As String
        Dim ok As Boolean
        ok = True
        ' The connection is made as root with no database selected. Every statement below
        ' therefore qualifies its table as RENBELIX.table.
        Dim csb As New MySqlConnectionStringBuilder
        ' serv starts as "localhost" in the designer, so an untouched box targets the local
        ' server.
        csb.Server = serv.Text
        ' The login is fixed to root, so only the host and the password come from the form. That
        ' account needs the right to create databases and tables on the target server, or the
        ' CREATE DATABASE below fails and the handler stops there.
        csb.UserID = "root"
        csb.Password = pass.Text
        ' MySqlConnectionStringBuilder quotes the values it is given, so a password that contains
        ' a semicolon or a quote still gives one well-formed connection string.
        sconexion = csb.ConnectionString
        Dim conec As MySqlConnection
        ' The constructor only parses the connection string. No network contact happens until Open
        ' is called inside the Try below.
        conec = New MySqlConnection(sconexion)
        ' A failed Open only shows the server's message. The handler keeps going, and the first
        ' command below is what ends it.
        Try
            conec.Open()
        Catch ex As MySqlException
            ' Only MySqlException is caught here. Any other exception type thrown by Open leaves
            ' the handler at once, with the bar visible and no database work done.
            MsgBox(ex.Message.ToString)
            ok = False
        End Try
        ' Progress steps are fixed milestones (10, 20, 30, 35, 40, then 100), not a count of
        ' executed statements.
        PB.Value = 10
        ' The CREATE DATABASE also fails when RENBELIX already exists, or when the connection above
        ' did not open. Either way, the catch shows "Error de Conexion." and leaves the handler
        ' before any table, setting or file is touched. So a second run against an existing
        ' database changes nothing.
        ssql = "CREATE DATABASE `RENBELIX`;"
        ' Every statement repeats the same four steps: a new command, its text, CommandType.Text
        ' and the shared connection. CommandType.Text makes the string run as plain SQL rather
        ' than as a stored procedure name.
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        Try
        ' The row count returned by ExecuteNonQuery is discarded. Success is judged only by the
        ' absence of an exception, both here and in every later call.
        mysqlTempo.ExecuteNonQuery()
        Catch
            MsgBox("Error de Conexion.")
            ' Close is also reached when Open failed. Closing a connection that is not open does
            ' nothing, so this line does not throw in that case. After this exit PB stays visible
            ' at 10.
            conec.Close()
            Exit Sub
        End Try
        ' From this point RENBELIX exists on the server, even if a statement below fails.
        PB.Value = 20
        ' From here to the end of the database block no statement has a Try. The first failing
        ' statement throws out of the handler, which leaves RENBELIX partly built, skips the
        ' settings and files below, and skips conec.Close. A later run then stops at the CREATE
        ' DATABASE step above.
        ssql = "CREATE TABLE `RENBELIX`.`USUARIOS` (" & _
               "  `id` int(11) NOT NULL AUTO_INCREMENT," & _
               "  PRIMARY KEY (`id`)" & _
               ") ENGINE=InnoDB;"
        ' CREATE TABLE defines only the id key. Every other column is appended afterwards by its
        ' own ALTER TABLE. An ADD COLUMN without FIRST or AFTER goes to the end of the table, so
        ' the order of the ALTER statements below is the column order of the finished table. The
        ' same pattern is used for every table in this handler.
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `NOMBRE` varchar(40) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `APELLIDOS` varchar(40) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ' TELEFONO holds at most 10 characters. Depending on the server's SQL mode, a longer value
        ' is either rejected or cut to 10.
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `TELEFONO` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ' FECHAALTA is a real DATE column, while Anacimiento, added two statements later, is
        ' stored as varchar(30) text.
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `FECHAALTA` DATE;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ' A column declared with only a type, as EMAIL is, is still nullable and defaults to NULL.
        ' It behaves the same as the columns spelled out with NULL DEFAULT NULL.
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `EMAIL` varchar(90);"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `Anacimiento` varchar(30);"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `Cargo` varchar(30);"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `infoextra` varchar(30);"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `Departamento` varchar(30);"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `Seccion` varchar(30);"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `Horario` varchar(30);"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ' The Az1 to Hz4 and min_max columns are declared NOT NULL with no default. Any INSERT
        ' into USUARIOS has to supply values for them, or the server's SQL mode decides between an
        ' error and an empty string.
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `Az1` varchar(8) Not NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `Hz1` varchar(8) Not NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `Az2` varchar(8) Not NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `Hz2` varchar(8) Not NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `Az3` varchar(8) Not NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `Hz3` varchar(8) Not NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `Az4` varchar(8) Not NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `Hz4` varchar(8) Not NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `min_max` varchar(8) Not NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ' Activo and, further down, Administrador are varchar(30) columns. They hold text, not a
        ' boolean or numeric type.
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `Activo` varchar(30);"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `usu_simpel` varchar(40) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `pass_simpel` varchar(40) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `Administrador` varchar(30);"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `DF` varchar(30);"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ' The 30 milestone is reached after the CREATE DATABASE and all 26 USUARIOS statements,
        ' which is 27 of the 162 statements in total.
        PB.Value = 30
        ' CONFIsoftware has its own min_max column, a nullable varchar(140). The min_max column in
        ' USUARIOS is a varchar(8) NOT NULL, so the two share only the name.
        ssql = "CREATE TABLE `RENBELIX`.`CONFIsoftware` (" & _
       "  `id` int(11) NOT NULL AUTO_INCREMENT," & _
       "  PRIMARY KEY (`id`)" & _
       ") ENGINE=InnoDB;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`CONFIsoftware` ADD COLUMN `ruta` varchar(140) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`CONFIsoftware` ADD COLUMN `nombre` varchar(140) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`CONFIsoftware` ADD COLUMN `nombre_proceso` varchar(40) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`CONFIsoftware` ADD COLUMN `min_max` varchar(140) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ' soft_simpel holds at most 5 characters. As with the other short columns, the SQL mode
        ' decides whether a longer value is rejected or truncated.
        ssql = "ALTER TABLE `RENBELIX`.`CONFIsoftware` ADD COLUMN `soft_simpel` varchar(5) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ' DEPARTAMENTOS and secciones have no foreign key between them. secciones.ndepartamento is
        ' a plain varchar(40).
        ssql = "CREATE TABLE `RENBELIX`.`DEPARTAMENTOS` (" & _
               "  `id` int(11) NOT NULL AUTO_INCREMENT," & _
               "  PRIMARY KEY (`id`)" & _
               ") ENGINE=InnoDB;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`DEPARTAMENTOS` ADD COLUMN `descripcion` varchar(40) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ' 35 statements have run at this point: the database, 26 for USUARIOS, 6 for CONFIsoftware
        ' and 2 for DEPARTAMENTOS.
        PB.Value = 35
        ssql = "CREATE TABLE `RENBELIX`.`secciones` (" & _
     "  `id` int(11) NOT NULL AUTO_INCREMENT," & _
     "  PRIMARY KEY (`id`)" & _
     ") ENGINE=InnoDB;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`secciones` ADD COLUMN `ndepartamento` varchar(40) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`secciones` ADD COLUMN `seccion` varchar(40) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()

        ' 38 statements have run when PB reaches 40. The remaining 124, including the 51
        ' CONFIGURACION inserts and the 42 Horarios columns, run before PB moves again, straight
        ' to 100.
        PB.Value = 40
        ssql = "CREATE TABLE `RENBELIX`.`CONFIGURACION` (" & _
     "  `id` int(11) NOT NULL AUTO_INCREMENT," & _
     "  PRIMARY KEY (`id`)" & _
     ") ENGINE=InnoDB;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ' VALOR is nullable, but the seed loop below stores an empty string, not NULL. So all 51
        ' rows start with a non-null VALOR.
        ssql = "ALTER TABLE `RENBELIX`.`CONFIGURACION` ADD COLUMN `VALOR` varchar(40) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ' Runs 51 times (0 To 50 inclusive), so the new CONFIGURACION table gets ids 1 to 51, each
        ' with an empty VALOR. The loop counter is the class field x.
        For x = 0 To 50
            ssql = "INSERT INTO RENBELIX.CONFIGURACION(VALOR) values( '' )"
            mysqlTempo = New MySqlCommand
            mysqlTempo.CommandText = ssql
            mysqlTempo.CommandType = CommandType.Text
            mysqlTempo.Connection = conec
            mysqlTempo.ExecuteNonQuery()
        Next
        ' Only targets an existing row because the loop above just inserted ids 1 to 51 into a
        ' freshly created table. If the loop count shrinks below 4 or the loop moves after this
        ' line, the update matches no row and reports no error.
        ssql = "update RENBELIX.CONFIGURACION set valor ='1.18' where id = '4'"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "CREATE TABLE `RENBELIX`.`Tipos_Incidencia` (" & _
          "  `id` int(11) NOT NULL AUTO_INCREMENT," & _
          "  PRIMARY KEY (`id`)" & _
          ") ENGINE=InnoDB;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ' Tipos_Incidencia has only id and this descripcion column. The nine seed rows below
        ' differ only in id.
        ssql = "ALTER TABLE `RENBELIX`.`Tipos_Incidencia` ADD COLUMN `descripcion` varchar(40) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ' Seeds 9 incident types with ids 1 to 9, all with the same description 'Incidencia'. The
        ' loop counter is the class field y.
        For y = 1 To 9
            ' The statement text is the same on every pass. Each execution is a separate round
            ' trip that takes the next auto-increment id.
            ssql = "INSERT INTO RENBELIX.Tipos_Incidencia(descripcion) values( 'Incidencia' )"
            mysqlTempo = New MySqlCommand
            mysqlTempo.CommandText = ssql
            mysqlTempo.CommandType = CommandType.Text
            mysqlTempo.Connection = conec
            mysqlTempo.ExecuteNonQuery()
        Next
        ' fichajes stores Fecha as a DATE but Hora as free text up to 40 characters.
        ssql = "CREATE TABLE `RENBELIX`.`fichajes` (" & _
          "  `id` int(11) NOT NULL AUTO_INCREMENT," & _
          "  PRIMARY KEY (`id`)" & _
          ") ENGINE=InnoDB;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ' Codusuario is a varchar(40), not an int, and no foreign key ties it to USUARIOS.id.
        ' Nothing in the schema stops a value that matches no user.
        ssql = "ALTER TABLE `RENBELIX`.`fichajes` ADD COLUMN `Codusuario` varchar(40) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`fichajes` ADD COLUMN `Usuario` varchar(40) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`fichajes` ADD COLUMN `Fecha` date;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`fichajes` ADD COLUMN `Hora` varchar(40) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`fichajes` ADD COLUMN `Accion` varchar(140) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`fichajes` ADD COLUMN `ES` varchar(40) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ' Horarios gets the id key here, then 42 columns added one by one below, and finally a
        ' single seed row.
        ssql = "CREATE TABLE `RENBELIX`.`Horarios` (" & _
   "  `id` int(11) NOT NULL AUTO_INCREMENT," & _
   "  PRIMARY KEY (`id`)" & _
   ") ENGINE=InnoDB;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ' The 42 columns come in seven groups, each led by one letter (L, M, X, J, V, S, D). Each
        ' group has the same six suffixes in the same order: HE1, HS1, HE2, HS2, the bare letter
        ' column, then RM. All are varchar(10), so times are kept as text such as '09:00'.
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `LHE1` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `LHS1` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `LHE2` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `LHS2` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ' LL is the first of the seven single-letter flag columns. The seed row sets it to '1'.
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `LL` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `LRM` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `MHE1` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `MHS1` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `MHE2` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `MHS2` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `ML` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `MRM` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `XHE1` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `XHS1` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `XHE2` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `XHS2` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `XL` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `XRM` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `JHE1` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `JHS1` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `JHE2` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `JHS2` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `JL` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `JRM` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `VHE1` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `VHS1` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `VHE2` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `VHS2` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `VL` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `VRM` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `SHE1` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `SHS1` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `SHE2` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `SHS2` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `SL` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `SRM` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `DHE1` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `DHS1` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `DHE2` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `DHS2` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `DL` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ssql = "ALTER TABLE `RENBELIX`.`Horarios` ADD COLUMN `DRM` varchar(10) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()

        ' The column list and the values list must stay in the same order and have the same
        ' length: 7 groups of 6, so 42 each. Every group gets '09:00', '13:00', '15:00', '19:00',
        ' a flag, and '00:10'. The flag is '1' for the L, M, X, J and V groups and '0' for the S
        ' and D groups.
        ssql = "INSERT INTO RENBELIX.Horarios(LHE1,LHS1,LHE2,LHS2,LL,LRM,MHE1,MHS1,MHE2,MHS2,ML,MRM,XHE1,XHS1,XHE2,XHS2,XL,XRM,JHE1,JHS1,JHE2,JHS2,JL,JRM,VHE1,VHS1,VHE2,VHS2,VL,VRM,SHE1,SHS1,SHE2,SHS2,SL,SRM,DHE1,DHS1,DHE2,DHS2,DL,DRM) values( '09:00','13:00','15:00','19:00','1','00:10','09:00','13:00','15:00','19:00','1','00:10','09:00','13:00','15:00','19:00','1','00:10','09:00','13:00','15:00','19:00','1','00:10','09:00','13:00','15:00','19:00','1','00:10','09:00','13:00','15:00','19:00','0','00:10','09:00','13:00','15:00','19:00','0','00:10')"
        ' This is the only row inserted into Horarios, so it gets id 1. Traced through the L
        ' group: LHE1='09:00', LHS1='13:00', LHE2='15:00', LHS2='19:00', LL='1', LRM='00:10'. The
        ' S group has the same values except SL='0'.
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()

        ssql = "CREATE TABLE `RENBELIX`.`incidencias` (" & _
       "  `id` int(11) NOT NULL AUTO_INCREMENT," & _
       "  PRIMARY KEY (`id`)" & _
       ") ENGINE=InnoDB;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()

        ' MySQL column names are not case-sensitive. So codusuario here and Codusuario in fichajes
        ' are written either way in queries.
        ssql = "ALTER TABLE `RENBELIX`.`incidencias` ADD COLUMN `codusuario` varchar(40) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()

        ssql = "ALTER TABLE `RENBELIX`.`incidencias` ADD COLUMN `Usuario` varchar(40) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()

        ssql = "ALTER TABLE `RENBELIX`.`incidencias` ADD COLUMN `Fecha` date;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()

        ' Hora_Inicio is NOT NULL with no default while Hora_Final allows NULL, so an incident row
        ' must always carry its start time.
        ssql = "ALTER TABLE `RENBELIX`.`incidencias` ADD COLUMN `Hora_Inicio` varchar(40) Not NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()

        ' Hora_Final is nullable and defaults to NULL, so a row can be inserted before an end time
        ' is known.
        ssql = "ALTER TABLE `RENBELIX`.`incidencias` ADD COLUMN `Hora_Final` varchar(40) Null default NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()

        ' Incidencia and nombre_incidencia are both free text. No key links them to
        ' Tipos_Incidencia.
        ssql = "ALTER TABLE `RENBELIX`.`incidencias` ADD COLUMN `Incidencia` varchar(40) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()

        ssql = "ALTER TABLE `RENBELIX`.`incidencias` ADD COLUMN `nombre_incidencia` varchar(40) NULL DEFAULT NULL;"
        mysqlTempo = New MySqlCommand
        mysqlTempo.CommandText = ssql
        mysqlTempo.CommandType = CommandType.Text
        mysqlTempo.Connection = conec
        mysqlTempo.ExecuteNonQuery()
        ' PB is set to 100 and hidden only after the last column has been added, so a visible bar
        ' means the build did not finish.
        PB.Value = 100
        PB.Visible = False
        ' The connection is closed only on this path. It is never used again after this point.
        conec.Close()
        End If

        ' This block runs whether or not the database was created. It copies the password, server
        ' and shared folder to the default Form1 instance and to My.Settings.
        Form1.password.Text = pass.Text
        ' PASS receives the same text as the password box. Both hold the value exactly as typed,
        ' before any encryption.
        Form1.PASS = pass.Text
        ' My.Settings allows assignment only to user-scoped settings, so password, servidor and
        ' rut_huellas are user-scoped. The new values stay in memory until My.Settings.Save runs
        ' near the end of this handler.
        My.Settings.password = pass.Text
        Form1.server.Text = serv.Text
        My.Settings.servidor = serv.Text
        ' The folder path is copied as typed. No check is made here that it exists or can be
        ' reached.
        Form1.ruta_huellas.Text = rut.Text
        My.Settings.rut_huellas = rut.Text

        ' One encriptador serves all three files. EncriptarCadena is called on each value just
        ' before its file is opened.
        Dim encrypt As New encriptador
        ' The folder c:\infoRENBELIX\configuracion must already exist. File.Open with OpenOrCreate
        ' creates the file but not the folder, and throws DirectoryNotFoundException if the folder
        ' is missing.
        Dim ruta As String = "c:\infoRENBELIX\configuracion\pass.dp"
        ' The file is deleted first because FileMode.OpenOrCreate does not truncate. Writing a
        ' shorter string over an existing file would leave the old file's tail after it. If the
        ' delete throws, the error is ignored and the write below goes over the old contents.
        If (File.Exists(ruta) = True) Then
            Try
                File.Delete(ruta)
            Catch ex As System.Exception
            End Try
        End If

        Dim cadena As String
        Dim myFile As FileStream
        Dim myWriter As StreamWriter
        ' The file holds only the string returned by EncriptarCadena, with no newline. Whatever
        ' reads pass.dp back has to use the same encriptador.
        cadena = encrypt.EncriptarCadena(My.Settings.password)
        ' If another process holds the file open, File.Open throws IOException. Nothing after it
        ' runs, including the other two files, the save and the restart.
        myFile = System.IO.File.Open(ruta, FileMode.OpenOrCreate, FileAccess.Write)
        ' A StreamWriter built on a stream writes UTF-8 with no byte order mark. So the file holds
        ' only the encoded characters of cadena.
        myWriter = New StreamWriter(myFile)
        myWriter.Write(cadena)
        ' Closing the StreamWriter flushes it and also closes the FileStream it wraps, so the file
        ' is released before the next one is written.
        myWriter.Close()
        ' Same delete-then-write sequence as for pass.dp, this time for the server name from
        ' My.Settings.servidor.
        ruta = "c:\infoRENBELIX\configuracion\server.dp"
        If (File.Exists(ruta) = True) Then
            Try
                File.Delete(ruta)
            Catch ex As System.Exception
            End Try
        End If
        Dim cadena1 As String
        Dim myFile1 As FileStream
        Dim myWriter1 As StreamWriter
        ' My.Settings.servidor holds the serv text assigned above, so this file reflects the form
        ' even when the database step was skipped.
        cadena1 = encrypt.EncriptarCadena(My.Settings.servidor)
        ' Each file gets its own FileStream and StreamWriter variables. The path variable ruta is
        ' reused, because the previous writer is already closed.
        myFile1 = System.IO.File.Open(ruta, FileMode.OpenOrCreate, FileAccess.Write)
        myWriter1 = New StreamWriter(myFile1)
        myWriter1.Write(cadena1)
        myWriter1.Close()
        ' Same sequence again, storing the shared fingerprint folder typed in the rut box.
        ruta = "c:\infoRENBELIX\configuracion\rut_h.dp"
        If (File.Exists(ruta) = True) Then
            Try
                File.Delete(ruta)
            Catch ex As System.Exception
            End Try
        End If
        Dim cadena2 As String
        Dim myFile2 As FileStream
        Dim myWriter2 As StreamWriter
        ' My.Settings.rut_huellas holds the rut text assigned above. An empty box produces a file
        ' holding whatever EncriptarCadena returns for that input.
        cadena2 = encrypt.EncriptarCadena(My.Settings.rut_huellas)
        myFile2 = System.IO.File.Open(ruta, FileMode.OpenOrCreate, FileAccess.Write)
        myWriter2 = New StreamWriter(myFile2)
        myWriter2.Write(cadena2)
        myWriter2.Close()
        ' The message box blocks until the user accepts it. The restart only starts after that.
        MsgBox("Proceso Finalizado, es preciso reiniciar el equipo")
        ' The -r -f -t 00 options ask Windows to restart at once and force running applications
        ' closed. Shell does not wait for it. The End statement that follows stops this process
        ' immediately, so no form closing events run and the settings are saved first.
        My.Settings.Save()
        ' Shell returns as soon as shutdown.exe starts, and its return value is ignored. Whether
        ' or not the restart goes ahead, the next line ends this process.
        Shell("shutdown.exe -r -f -t 00")
        End
        Me.Close()
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub

    Private Sub CrearBD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
