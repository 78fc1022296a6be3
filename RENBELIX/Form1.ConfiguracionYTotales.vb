' Holds Form1 helpers that list open top-level windows, maintain the fingerprint database and
' reader, read configuration values, total each user's worked hours into a report table, and add
' or edit software entries. Almost every database step closes the shared DBCon connection if it
' exists, opens it again, runs one statement or reader and closes it. The hours report also uses a
' second connection, DBCon3, to read users while DBCon runs the per-user queries. Results go into
' shared fields such as tvalor or straight into controls on the fichtotal, confisoftware and
' altausuario forms.
Imports System
Imports System.Data
Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Management
Imports System.Runtime.InteropServices
Imports NBioBSPCOMLib
Imports System.Windows.Forms

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called once per window handle. It checks the handle against Form1's default instance, adds
    ''' qualifying titles to ComboBox1 and compares each title with Label14.
    ''' </summary>
    Public Shared Function fEnumWindowsCallBack(ByVal hwnd As Integer, ByVal lParam As Integer) As Boolean

        Dim x As Integer, cl As Integer, fStyle As Boolean, txt As Integer
        Dim frmStr As String

        If hwnd <> Form1.Handle Then
            ' Don't examine this form's own window.

            If IsWindowVisible(hwnd) Then
                ' Only visible windows are of interest.
                If GetParent(hwnd) = 0 Then
                    ' Only top level windows of interest.

                    fStyle = (GetWindow(hwnd, GW_OWNER) = 0)
                    ' fStyle is True when the window has no owner. A window is listed when it is
                    ' unowned and lacks the tool-window flag, or when it is owned and has the
                    ' app-window flag set.
                    x = GetWindowInteger(hwnd, GWL_EXSTYLE)
                    ' Rules for what is displayed in the combo box here
                    If ((((x And WS_EX_TOOLWINDOW) = 0) And fStyle) Or ((x And WS_EX_APPWINDOW) And Not fStyle)) Then
                        ' GetWindowText needs a caller-supplied buffer, so 256 spaces are
                        ' allocated. The returned length is nonzero only when the window has a
                        ' title, and that gates the rest.
                        Form1.sWindowText = Space(256)
                        txt = GetWindowText(hwnd, Form1.sWindowText, Len(Form1.sWindowText))
                        If txt Then
                            ' Trim strips the unused padding spaces so the title can be compared
                            ' exactly with Label14.
                            Form1.sWindowText = Trim(Form1.sWindowText)

                            Form1.ComboBox1.Items.Add(Form1.sWindowText)
                            ' Only a listed window whose title is the watched program's is told.
                            Form1.Label14.Text = Trim(Form1.Label14.Text)
                            frmStr = Form1.sWindowText
                            If frmStr = Form1.Label14.Text Then
                                MsgBox("si")
                            End If
                        End If
                    End If

                End If
            End If

        End If
        ' Returning True on every path lets a Win32 window enumeration carry on to the next window
        ' rather than stopping early.
        fEnumWindowsCallBack = True
    End Function
    ''' <summary>
    ''' Str puts a leading space before non-negative numbers, so a count of 12 shows as " 12".
    ''' </summary>
    Sub ActInfoDB()
        altausuario.Text1.Text = Str(NSDK_GetNumDB())
    End Sub

    ''' <summary>
    ''' Writes Value as a REG_DWORD through the WScript.Shell RegWrite method. Rama must be the full
    ''' key path, ending in the value name.
    ''' </summary>
    Private Sub Grabar_Registro(ByVal Rama As String, ByVal Value As Integer)
        ' La ultima "pata" no se mete, pues es la clave del registro en
        ' la que se graba el valor "Value" y el tipo "TipoValor"
        On Error GoTo Fin
        Dim wshShell
        wshShell = CreateObject("wscript.shell")
        wshShell.RegWrite(Rama, Value, "REG_DWORD")
        wshShell = Nothing
        Exit Sub
' Shows the error text, then Resume Next continues with the statement after the one that failed,
' so the sub still ends normally.
Fin:
        MsgBox(Err.Description)
        Resume Next
    End Sub

    ''' <summary>
    ''' Loads the valor column of configuracion row zt into the shared tvalor field, where the
    ''' caller reads it after this returns.
    ''' </summary>
    Public Sub recuperar_configuracion(ByVal zt As Integer)
        Dim conexMysql As MySqlCommand = New MySqlCommand
        Dim reader As IDataReader
        ' MySqlConnection.Open throws on a connection that is already open, so each Open in this
        ' file is preceded by a Close.
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        conexMysql.Connection = DBCon
        ' zt is an Integer, so only digits are appended to the SQL text.
        conexMysql.CommandText = "SELECT valor FROM configuracion where id = " & zt
        conexMysql.CommandType = CommandType.Text
        Try
            reader = conexMysql.ExecuteReader
        Catch
            MsgBox("Error " & Err.Description)
            Exit Sub
        End Try
        ' With several matching rows, the last one wins. With none, tvalor is empty and becomes 0.
        tvalor = ""
        Do While reader.Read
            tvalor = reader("valor")

        Loop
        reader.Close()
        reader = Nothing
        DBCon.Close()
        If tvalor = "" Then
            tvalor = 0
        End If

    End Sub

    ''' <summary>
    ''' Writes the in-memory fingerprint database to a fixed file name in the folder given by
    ''' ruta_huellas, then refreshes the displayed count.
    ''' </summary>
    Public Sub cmdSaveDB_Click()
        ToolStripStatusLabel1.Text = "Guardando Huellas"
        Dim strDB As String = ""
        ' The name is appended with no separator, so ruta_huellas must already end in a path
        ' separator.
        strDB = ruta_huellas.Text & "DSChubc.fdb"
        ToolStripStatusLabel1.Text = strDB
        If strDB <> "" Then
            ' Only a return of 0 is treated as success. Any other result leaves the status bar
            ' showing the file path.
            If (NSDK_SaveDB(strDB) = 0) Then
                ToolStripStatusLabel1.Text = "Guardado Correctamente"
            End If
        Else
            MsgBox("Error grabando la base de datos!", MsgBoxStyle.OkOnly, "Error")
            ToolStripStatusLabel1.Text = "Error Guardando"
        End If

        ' Runs whether or not the save succeeded.
        ActInfoDB()
    End Sub
    ''' <summary>
    ''' Rebuilds temporal_total from scratch and fills it with one row per user holding the hours
    ''' worked between the two dates on fichtotal. Then it shows the table.
    ''' </summary>
    Sub creartablatempfichajestotales()
        Dim cont As Integer = 0
        Dim startDate As String = Format(Now.Date, "yyyy/MM/dd")
        Dim rsrul As String
        Dim conexMysql3 As MySqlCommand
        Dim sql, sql8 As String
        Dim conexMysql3c As IDataReader

        sql8 = "temporal_total"
        If Not DBCon Is Nothing Then
            DBCon.Close()

        End If
        DBCon.Open()
        ' The drop fails when the table does not exist yet, as on the first run, and that error is
        ' ignored.
        Try
            Dim munselect1 As MySqlCommand = New MySqlCommand
            munselect1.CommandText = "drop table " & sql8
            munselect1.CommandType = CommandType.Text
            munselect1.Connection = DBCon
            munselect1.ExecuteNonQuery()
        Catch
            Exit Try
        End Try

        DBCon.Close()
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()

        ' The table is created in schema RENBELIX, but later statements use the bare name. They
        ' depend on the connection's default database being that schema.
        sql = "CREATE TABLE `RENBELIX`.`" & sql8 & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"

        Dim conexMysql As MySqlCommand = New MySqlCommand

        conexMysql.CommandText = sql
        conexMysql.CommandType = CommandType.Text
        conexMysql.Connection = DBCon
        conexMysql.ExecuteNonQuery()

        ' Every added column is varchar(40), so dates and totals are stored as text, for example
        ' "30:05:07".
        sql = "ALTER TABLE `RENBELIX`.`" & sql8 & "` ADD COLUMN `codusuario` varchar(40) NULL DEFAULT NULL;"
        conexMysql = New MySqlCommand
        conexMysql.CommandText = sql
        conexMysql.CommandType = CommandType.Text
        conexMysql.Connection = DBCon
        conexMysql.ExecuteNonQuery()

        sql = "ALTER TABLE `RENBELIX`.`" & sql8 & "` ADD COLUMN `usuario` varchar(40) NULL DEFAULT NULL;"
        conexMysql = New MySqlCommand
        conexMysql.CommandText = sql
        conexMysql.CommandType = CommandType.Text
        conexMysql.Connection = DBCon
        conexMysql.ExecuteNonQuery()

        sql = "ALTER TABLE `RENBELIX`.`" & sql8 & "` ADD COLUMN `fecha_inicio` varchar(40) NULL DEFAULT NULL;"
        conexMysql = New MySqlCommand
        conexMysql.CommandText = sql
        conexMysql.CommandType = CommandType.Text
        conexMysql.Connection = DBCon
        conexMysql.ExecuteNonQuery()

        sql = "ALTER TABLE `RENBELIX`.`" & sql8 & "` ADD COLUMN `fecha_fin` varchar(40) NULL DEFAULT NULL;"
        conexMysql = New MySqlCommand
        conexMysql.CommandText = sql
        conexMysql.CommandType = CommandType.Text
        conexMysql.Connection = DBCon
        conexMysql.ExecuteNonQuery()

        sql = "ALTER TABLE `RENBELIX`.`" & sql8 & "` ADD COLUMN `Horas_Trabajadas` varchar(40) NULL DEFAULT NULL;"
        conexMysql = New MySqlCommand
        conexMysql.CommandText = sql
        conexMysql.CommandType = CommandType.Text
        conexMysql.Connection = DBCon
        conexMysql.ExecuteNonQuery()

        DBCon.Close()
        Dim ids As String
        Dim nombre As String
        Dim start As DateTime
        Dim horasinicio As DateTime
        Dim horaFin As DateTime
        Dim h3, m3, s3 As String
        Dim conexMysql2 As MySqlCommand
        Dim conexMysql2c As IDataReader
        ' Users are read on DBCon3 because this reader stays open while DBCon opens and closes for
        ' each user's queries.
        If Not DBCon3 Is Nothing Then
            DBCon3.Close()
        End If
        DBCon3.Open()
        conexMysql2 = New MySqlCommand
        conexMysql2.Connection = DBCon3
        conexMysql2.CommandText = "SELECT * FROM usuarios"
        conexMysql2.CommandType = CommandType.Text
        Try
            conexMysql2c = conexMysql2.ExecuteReader
        Catch
            MsgBox("Error")
            Exit Sub
        End Try
        Dim a3 As Date
        ' Each user starts from time zero. CDate of a time-only string gives day 1 of year 1, and
        ' the day arithmetic below relies on that.
        Do While conexMysql2c.Read
            a3 = CDate("00:00:00")
            horasinicio = CDate("00:00:00")
            start = CDate("00:00:00")
            horaFin = CDate("00:00:00")
            horaFin = CDate("00:00:00")
            cont = cont + 1
            ids = conexMysql2c("id")
            nombre = conexMysql2c("nombre")
            If Not DBCon Is Nothing Then
                DBCon.Close()
            End If
            DBCon.Open()
            conexMysql3 = New MySqlCommand
            conexMysql3.Connection = DBCon
            conexMysql3.CommandText = "SELECT * FROM fichajes where (codusuario = @codusuario) and (fecha between @fecha1 And @fecha2)"
            conexMysql3.Parameters.AddWithValue("@codusuario", ids)
            conexMysql3.Parameters.AddWithValue("@fecha1", fichtotal.fechalistadosemp1.Text)
            conexMysql3.Parameters.AddWithValue("@fecha2", fichtotal.fechalistadosemp2.Text)
            conexMysql3.CommandType = CommandType.Text
            Try
                conexMysql3c = conexMysql3.ExecuteReader
            Catch
                MsgBox("Error")
                Exit Sub
            End Try
            ' Rows are paired by the order they arrive in, and the query sets no ORDER BY. An
            ' Entrada sets the start time, and any other row closes the pair. An exit with no
            ' preceding Entrada is measured from 00:00:00, because both times reset after each
            ' pair.
            Do While conexMysql3c.Read
                rsrul = conexMysql3c("ES")
                If rsrul = "Entrada" Then
                    horasinicio = conexMysql3c("hora")

                Else
                    horaFin = conexMysql3c("hora")
                    Try
                    Catch
                        MsgBox(horaFin)
                    End Try
                    Try
                        ' Takes the span from sTiempo(start, end). When converting that result
                        ' throws, the catch measures across midnight instead.
                        a3 = CDate(sTiempo(horasinicio, horaFin))
                    Catch
                        ' Uses 24 hours minus sTiempo(end, start). If sTiempo(06:00, 22:00) gives
                        ' 16:00:00, a3 moves to the next day at 00:00 and back 16 hours, so
                        ' a3.Hour is 8.
                        a3 = CDate("00:00:00")
                        Dim a33 As Date
                        a33 = CDate(sTiempo(horaFin, horasinicio))

                        a3 = a3.AddHours(24)
                        a3 = a3.AddHours(-a33.Hour)
                        a3 = a3.AddMinutes(-a33.Minute)
                        a3 = a3.AddSeconds(-a33.Second)
                    End Try
                    ' Only the time-of-day of a3 is added, so each pair counts for less than 24
                    ' hours, while start can roll into later days.
                    start = start.AddHours(a3.Hour)
                    start = start.AddMinutes(a3.Minute)
                    start = start.AddSeconds(a3.Second)
                    horasinicio = CDate("00:00:00")
                    horaFin = CDate("00:00:00")

                End If
            Loop
            conexMysql3c.Close()
            conexMysql3c = Nothing
            DBCon.Close()
            Dim cadena3 As String = "0"
            h3 = "0"
            m3 = "0"
            s3 = "0"
            ' Days past the first become hours. If start is day 2 at 06:05:07, h3 = 24 + 6 = 30
            ' and the total reads "30:05:07".
            If start.Day = 1 Then
            Else
                h3 = 24 * (start.Day - 1)
            End If
            h3 = Int(h3) + start.Hour
            ' Single-digit parts get a leading zero so each total keeps the HH:MM:SS shape.
            If Len(h3) = 1 Then
                h3 = "0" & h3
            End If
            m3 = start.Minute
            If Len(m3) = 1 Then
                m3 = "0" & m3
            End If

            s3 = start.Second
            If Len(s3) = 1 Then
                s3 = "0" & s3
            End If
            cadena3 = h3 & ":" & m3 & ":" & s3
            If Not DBCon Is Nothing Then
                DBCon.Close()
            End If
            DBCon.Open()
            conexMysql = New MySqlCommand
            ' The bare table name resolves to the connection's default database, which must be the
            ' one the CREATE used.
            conexMysql.CommandText = "INSERT INTO " & sql8 & " (codusuario,usuario,fecha_inicio,fecha_fin, horas_trabajadas) values(@codusuario, @usuario, @fecha_inicio, @fecha_fin, @horas_trabajadas)"
            conexMysql.Parameters.AddWithValue("@codusuario", ids)
            conexMysql.Parameters.AddWithValue("@usuario", nombre)
            conexMysql.Parameters.AddWithValue("@fecha_inicio", fichtotal.fechalistadosemp1.Text)
            conexMysql.Parameters.AddWithValue("@fecha_fin", fichtotal.fechalistadosemp2.Text)
            conexMysql.Parameters.AddWithValue("@horas_trabajadas", cadena3)
            conexMysql.CommandType = CommandType.Text
            conexMysql.Connection = DBCon
            conexMysql.ExecuteNonQuery()
            DBCon.Close()
        Loop
        conexMysql2c = Nothing
        DBCon3.Close()
        ' The grid is refreshed only after every user's row has been inserted.
        showgridtotal()

    End Sub
    ''' <summary>
    ''' Binds fichtotal.DataGrid4 to the first table filled from temporal_total. A failed fill shows
    ''' a message and leaves the grid as it was.
    ''' </summary>
    Private Sub showgridtotal()
        Dim conexMysql As MySqlCommand
        conexMysql = New MySqlCommand
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        conexMysql.Connection = DBCon
        conexMysql.CommandText = "SELECT * FROM temporal_total"
        conexMysql.CommandType = CommandType.Text
        conexMysql.Connection = DBCon
        Dim archivoDeDatos As MySqlDataAdapter
        archivoDeDatos = New MySqlDataAdapter(conexMysql)
        Dim guardarMemoria As DataSet
        guardarMemoria = New DataSet
        Try
            archivoDeDatos.Fill(guardarMemoria)
            fichtotal.DataGrid4.DataSource = guardarMemoria.Tables(0).DefaultView
        Catch
            MsgBox("Error")
        End Try
        DBCon.Close()
    End Sub
    ''' <summary>
    ''' Creates the NBioBSP objects and takes the device, extraction, matching and FPData components
    ''' from the same instance. Then it enumerates readers and opens one.
    ''' </summary>
    Sub iniciar_bar()
        objNBioBSP = New NBioBSPClass
        objDevice = objNBioBSP.Device
        objExtraction = objNBioBSP.Extraction
        objMatching = objNBioBSP.Matching
        objFPData = objNBioBSP.FPData

        objDevice.Enumerate()

        Dim i As Integer
        For i = 0 To objDevice.EnumCount - 1

        Next

        ' Closes whichever device is currently open before opening device 4.
        objDevice.Close(objDevice.OpenedDeviceID)
        objDevice.Open(4)

        ' Button3_Click_1 runs only after an open that left ErrorCode at 0.
        If objDevice.ErrorCode = 0 Then
            MsgBox("Device Open Success !")
            Button3_Click_1()
        Else
            MsgBox("NO se inicio")
        End If
    End Sub
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


    End Sub
    ''' <summary>
    ''' Inserts a new confisoftware row from the confisoftware form. It then reloads the grid and
    ''' calls ultiterm.
    ''' </summary>
    Public Sub nuevoterminal()
        ' The path is stored with "/" turned into "|" and "\" into "=", so C:\Apps\x.exe is saved
        ' as C:=Apps=x.exe.
        Dim rutaconfisof As String = Replace(confisoftware.TextBox1.Text, "/", "|")
        rutaconfisof = Replace(rutaconfisof, "\", "=")
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        Dim conexMysql8 As MySqlCommand = New MySqlCommand

        conexMysql8.CommandText = "INSERT INTO confisoftware (ruta,nombre,nombre_proceso,min_max,soft_simpel) values(@ruta, @nombre, @nombre_proceso, @min_max, @soft_simpel)"
        conexMysql8.Parameters.AddWithValue("@ruta", rutaconfisof)
        conexMysql8.Parameters.AddWithValue("@nombre", confisoftware.descdepartamento.Text)
        conexMysql8.Parameters.AddWithValue("@nombre_proceso", confisoftware.TextBox3.Text)
        conexMysql8.Parameters.AddWithValue("@min_max", confisoftware.TextBox5.Text)
        ' CheckState is converted to its enum number and stored as text, for example "1" for
        ' Checked.
        conexMysql8.Parameters.AddWithValue("@soft_simpel", CStr(CInt(confisoftware.CheckBox1.CheckState)))
        conexMysql8.CommandType = CommandType.Text
        conexMysql8.Connection = DBCon
        conexMysql8.ExecuteNonQuery()
        DBCon.Close()
        showgridterm()
        ultiterm()
    End Sub
    ''' <summary>
    ''' Reloads every confisoftware row into DataGrid2. Unlike showgridtotal, it has no Try, so a
    ''' failed fill raises to the caller.
    ''' </summary>
    Private Sub showgridterm()
        Dim conexMysql As MySqlCommand
        conexMysql = New MySqlCommand
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        conexMysql.Connection = DBCon
        conexMysql.CommandText = "SELECT * FROM confisoftware"
        conexMysql.CommandType = CommandType.Text
        conexMysql.Connection = DBCon
        Dim archivoDeDatos As MySqlDataAdapter
        archivoDeDatos = New MySqlDataAdapter(conexMysql)
        Dim guardarMemoria As DataSet
        guardarMemoria = New DataSet
        archivoDeDatos.Fill(guardarMemoria)
        confisoftware.DataGrid2.DataSource = guardarMemoria.Tables(0).DefaultView
        DBCon.Close()

    End Sub
    ''' <summary>
    ''' Updates the row whose ID is in coddepartamenton, using the same path mapping as
    ''' nuevoterminal. If no row has that ID, nothing changes and no error is raised.
    ''' </summary>
    Public Sub guardarterminal()
        Dim rutaconfisof As String = Replace(confisoftware.TextBox2.Text, "/", "|")
        rutaconfisof = Replace(rutaconfisof, "\", "=")
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        Dim conexMysql8 As MySqlCommand = New MySqlCommand
        conexMysql8.CommandText = "update confisoftware set soft_simpel = @soft_simpel, ruta = @ruta, nombre = @nombre, nombre_proceso = @nombre_proceso, min_max = @min_max Where ID = @id"
        conexMysql8.Parameters.AddWithValue("@soft_simpel", CStr(CInt(confisoftware.CheckBox2.CheckState)))
        conexMysql8.Parameters.AddWithValue("@ruta", rutaconfisof)
        conexMysql8.Parameters.AddWithValue("@nombre", confisoftware.descdepartamenton.Text)
        conexMysql8.Parameters.AddWithValue("@nombre_proceso", confisoftware.TextBox4.Text)
        conexMysql8.Parameters.AddWithValue("@min_max", confisoftware.TextBox6.Text)
        conexMysql8.Parameters.AddWithValue("@id", confisoftware.coddepartamenton.Text)
        conexMysql8.CommandType = CommandType.Text
        conexMysql8.Connection = DBCon
        conexMysql8.ExecuteNonQuery()
        DBCon.Close()
        showgridterm()
        ' The save button is disabled once the edit is stored, after the grid has been refreshed.
        confisoftware.guardep.Enabled = False
    End Sub


End Class
