' Handles the main form's fingerprint clock-in work. Menu handlers read a fingerprint through NSDK
' and pass it to UserIdentify, and the shared field tipo, set around that call, decides what
' anotar_fichaje records: nothing for a check, an entry or exit punch in fichajes, or the start or
' end of an incident in incidencias. Whether a punch is an entry or an exit comes from the
' usuarios.DF flag, which anotar_fichaje flips between d and f. Other routines fill combo boxes
' and text boxes on other forms from the database before those forms open as dialogs. The idioma
' field picks Spanish (0) or English (1) texts.
Imports MySql.Data.MySqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts only the localized prompt into altausuario.horarioALTA and selects it. It then reads
    ''' every Departamentos row into the two text boxes of the departamentos form, and each row
    ''' overwrites the one before. The boxes end up holding the id and description of the last row
    ''' the server returns, or keep their old text when the table is empty.
    ''' </summary>
    Private Sub SHOWDATA2()
        My.Forms.altausuario.horarioALTA.Items.Clear()
        Select Case idioma
            Case 0
                My.Forms.altausuario.horarioALTA.Items.Add("Escoja Seccion")
            Case 1
                My.Forms.altausuario.horarioALTA.Items.Add("Select Section")
        End Select
        My.Forms.altausuario.horarioALTA.SelectedIndex = 0

        ' Closing first keeps Open from failing when an earlier routine left the shared connection
        ' open; the same pattern comes before every query in this file.
        If DBCon IsNot Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()

        Dim command As MySqlCommand
        command = New MySqlCommand
        command.Connection = DBCon
        command.CommandText = "SELECT * FROM Departamentos"
        command.CommandType = CommandType.Text
        Dim lector As IDataReader
        Try
            lector = command.ExecuteReader
        Catch
            ' On a query error the message is shown and the departamentos text boxes keep their
            ' previous values.
            MsgBox("Error " & Err.Description)
            Return
        End Try
        Do While lector.Read
            My.Forms.departamentos.coddepartamenton.Text = lector.Item("id")
            My.Forms.departamentos.descdepartamenton.Text = lector.Item("descripcion")
        Loop
        lector = Nothing
        DBCon.Close()
    End Sub
    ''' <summary>
    ''' Proposes the next section code by keeping the id of the last secciones row read and showing
    ''' that value plus one in secciones.codseccion. For ids returned as 1, 2, 5 the box gets 6, and
    ''' an empty table gives 1. The value comes from the last row read, so it depends on the order
    ''' in which the server returns rows.
    ''' </summary>
    Public Sub ultid3()
        Dim coduser As Integer
        coduser = 0
        Dim lector As IDataReader
        If DBCon IsNot Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        Dim comand1 As MySqlCommand
        comand1 = New MySqlCommand
        comand1.Connection = DBCon
        comand1.CommandText = "SELECT * FROM secciones"
        Try
            lector = comand1.ExecuteReader
        Catch
            ' A failed query leaves codseccion unchanged and shows no message.
            Exit Sub
        End Try
        Do While lector.Read
            ' Val reads only the leading numeric part of the value, so an id with no leading
            ' digits counts as 0.
            coduser = Val(lector.Item("id"))
        Loop
        lector.Close()
        lector = Nothing
        My.Forms.secciones.codseccion.Text = coduser + 1
        DBCon.Close()
    End Sub
    ''' <summary>
    ''' Both the department list and the proposed section code must be filled in before ShowDialog,
    ''' which blocks until the dialog is closed.
    ''' </summary>
    Private Sub SeccionesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeccionesToolStripMenuItem.Click
        llenardepartamentos()
        ultid3()
        My.Forms.secciones.ShowDialog()
    End Sub
    ''' <summary>
    ''' Identifies a fingerprint with tipo set to Comprobacion, a value for which anotar_fichaje
    ''' records nothing. Afterwards tipo goes back to Fichaje so the next identification records a
    ''' punch.
    ''' </summary>
    Private Sub ComprobacionDeHuellasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComprobacionDeHuellasToolStripMenuItem.Click
        textcompro.Text = ""
        tipo = "Comprobacion"
        Dim StrHuella As String
        Dim StrId As String
        StrHuella = NSDK.NSDK_GetHuella()
        StrId = UserIdentify(StrHuella)
        tipo = "Fichaje"
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Hides GroupBox1 when its ok button is pressed.
    ''' </summary>
    Private Sub ok_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        GroupBox1.Visible = False
    End Sub
    ''' <summary>
    ''' Formats the span between two instants as hours:minutes:seconds from a single DateDiff count
    ''' of seconds. Hours are seconds \ 3600 Mod 24, minutes are seconds \ 60 Mod 60, and seconds
    ''' are the remainder; integer division binds tighter than Mod. From 08:00:00 to 09:05:07 is
    ''' 3907 s, which gives 1, 5 and 7. Str puts a space before each non-negative number, so the
    ''' text is " 1: 5: 7". Whole days fall away, so 25 h shows as 1, and nothing is zero-padded.
    ''' </summary>
    Public Function sTiempo(ByVal dInicio As Date, ByVal dFin As Date) As String
        ''se usar para determinar el tiempo transcurrido entre dos instantes
        '' Esta función calcula el tiempo transcurrido
        ' Caso 1: tiempo inferior al día
        Dim sTmp As String
        ' - - Obtiene las horas
        sTmp = Str(DateDiff("s", dInicio, dFin) \ 3600 Mod 24) & ":"
        ' - - Obtiene los minutos
        sTmp = sTmp & Str(DateDiff("s", dInicio, dFin) \ 60 Mod 60) & ":"
        ' - - Obtiene los segundos
        sTmp = sTmp & Str(DateDiff("s", dInicio, dFin) Mod 60)
        ' When dFin is earlier than dInicio each part comes out negative, because Mod keeps the
        ' sign of the dividend.
        Return sTmp
    End Function

    ''' <summary>
    ''' Records what an identification of user x means, according to tipo. For Comprobacion it does
    ''' nothing. Otherwise it first flips the user's DF flag to decide between Entrada and Salida,
    ''' then either inserts a fichajes row with soft as accion or, for Incidencia, opens or closes
    ''' an incident of type inci. It reads the shared fields tipo, inci and idioma, sets Estado and
    ''' inciden, and reports the outcome in the status bar and a tray balloon.
    ''' </summary>
    Private Sub anotar_fichaje(ByVal x As Integer, ByVal soft As String)

        If tipo = "Comprobacion" Then

        Else
            'Extraemos la fecha donde realizamos el fichaje
            Dim Fechas As String
            Dim HoraFichaje As DateTime
            Dim tipos As String
            ' In .NET formatting the / in the pattern stands for the current culture's date
            ' separator, so the stored date text follows the machine's regional settings.
            Fechas = Format(DateAndTime.Now.Date, "yyyy/MM/dd")
            HoraFichaje = DateAndTime.Now.TimeOfDay.ToString
            Dim command As MySqlCommand
            Dim Horaa_entrada As String
            Dim lector11 As IDataReader
            'Miramos en el horario del usuario el estado del mismo
            If DBCon IsNot Nothing Then
                DBCon.Close()
            End If
            DBCon.Open()
            command = New MySqlCommand
            command.Connection = DBCon
            ' The user row supplies the DF flag, which decides whether this punch is an entry or
            ' an exit.
            command.CommandText = "SELECT * FROM usuarios where id = @id"
            command.Parameters.AddWithValue("@id", x)
            command.CommandType = CommandType.Text
            Try
                lector11 = command.ExecuteReader
            Catch
                MsgBox("Error " & Err.Description)
                Return
            End Try

            Do While lector11.Read
                Horaa_entrada = lector11.Item("horario")

                ' The updates run on DBCon2 because DBCon still has lector11 open, and a MySQL
                ' connection allows only one open reader at a time.
                If DBCon2 IsNot Nothing Then
                    DBCon2.Close()
                End If
                DBCon2.Open()
                Dim Df As String
                Df = lector11.Item("df")
                ' DF d becomes f with tipos Salida, and f becomes d with tipos Entrada. The second
                ' test below checks the value read, not the one just written, so a row flips only
                ' once per call. Any other DF value leaves the flag as it is and tipos unset.
                If Df = "d" Then
                    tipos = "Salida"
                    Dim comand4 As MySqlCommand
                    comand4 = New MySqlCommand
                    comand4.CommandText = "update usuarios set DF= 'f' Where ID = @id"
                    comand4.Parameters.AddWithValue("@id", x)
                    comand4.CommandType = CommandType.Text
                    comand4.Connection = DBCon2
                    comand4.ExecuteNonQuery()
                    Estado = "Salida"
                Else

                End If
                If Df = "f" Then
                    tipos = "Entrada"
                    Dim comand3 As MySqlCommand
                    comand3 = New MySqlCommand
                    comand3.CommandText = "update usuarios set DF= 'd' Where ID = @id"
                    comand3.Parameters.AddWithValue("@id", x)
                    comand3.CommandType = CommandType.Text
                    comand3.Connection = DBCon2
                    comand3.ExecuteNonQuery()
                    Estado = "Entrada"
                Else

                End If
                DBCon2.Close()
            Loop
            lector11.Close()
            lector11 = Nothing
            DBCon.Close()

            ' The DF flag has already been flipped above even when tipo is Incidencia; for
            ' incidents only the fichajes insert is skipped.
            If tipo = "Incidencia" Then

            Else
                Dim comand1 As MySqlCommand
                If DBCon IsNot Nothing Then
                    DBCon.Close()
                End If
                DBCon.Open()
                comand1 = New MySqlCommand
                ' The fichajes row gets the user code, the name shown in textcompro2, the date and
                ' time as text, soft as accion (empty text when soft is Nothing), and the Entrada
                ' or Salida chosen from DF.
                comand1.CommandText = "INSERT INTO fichajes(codusuario,usuario, fecha,hora,accion,es) values(@codusuario,@usuario,@fecha,@hora,@accion,@es)"
                comand1.Parameters.AddWithValue("@codusuario", x)
                comand1.Parameters.AddWithValue("@usuario", Me.textcompro2.Text)
                comand1.Parameters.AddWithValue("@fecha", Fechas)
                comand1.Parameters.AddWithValue("@hora", CStr(HoraFichaje))
                comand1.Parameters.AddWithValue("@accion", If(soft, ""))
                comand1.Parameters.AddWithValue("@es", tipos)
                comand1.CommandType = CommandType.Text
                comand1.Connection = DBCon
                comand1.ExecuteNonQuery()
                DBCon.Close()
                ' The status bar text follows idioma, while the balloon text below is always
                ' Spanish.
                Select Case idioma
                    Case 0
                        Me.ToolStripStatusLabel1.Text = "Ultimo registro " & Me.accion.Text & " " & Me.textcompro2.Text & " a las " & DateAndTime.Now.ToString
                    Case 1
                        Me.ToolStripStatusLabel1.Text = "Last Record " & Me.accion.Text & " " & Me.textcompro2.Text & " at " & DateAndTime.Now.ToString
                End Select

                NotifyIcon1.BalloonTipTitle = "VELTEVIK Retail - Fichaje"
                NotifyIcon1.BalloonTipText = "Ultimo registro " & Me.accion.Text & " " & Me.textcompro2.Text & " a las " & DateAndTime.Now.ToString
                NotifyIcon1.ShowBalloonTip(1000)
                ' Exit Sub keeps a punch from running the incident code below.
                Exit Sub
            End If
            Dim nombreinci As String
            Dim horafin As String
            Dim iduser As Integer
            Dim horaini As String
            Dim lector As IDataReader
            Dim command1 As MySqlCommand
            'Recogemos el nombre de la incidencia para anotarla mas tarde en la tabla de incidencias
            command1 = New MySqlCommand
            If DBCon2 IsNot Nothing Then
                DBCon2.Close()
            End If
            DBCon2.Open()
            command1.Connection = DBCon2
            ' With no matching incident type nombreinci stays Nothing, and the inserts below store
            ' empty text through If(nombreinci, "").
            command1.CommandText = "SELECT * FROM tipos_incidencia where id = @id;"
            command1.Parameters.AddWithValue("@id", inci)
            command1.CommandType = CommandType.Text
            Try
                lector = command1.ExecuteReader
            Catch
                MsgBox("Error")
                Return
            End Try
            Do While lector.Read
                nombreinci = lector.Item("descripcion")
            Loop
            lector.Close()
            lector = Nothing
            DBCon2.Close()
            Dim lector2 As IDataReader
            Dim command5 As MySqlCommand
            command5 = New MySqlCommand
            If DBCon IsNot Nothing Then
                DBCon.Close()
            End If
            DBCon.Open()
            command5.Connection = DBCon
            ' The query has no date condition, so the loop ends holding the id, start and end of
            ' the last row returned for this user and incident type, across all days.
            command5.CommandText = "SELECT * FROM incidencias where codusuario = @codusuario and incidencia = @incidencia"
            command5.Parameters.AddWithValue("@codusuario", x)
            command5.Parameters.AddWithValue("@incidencia", inci)
            command5.CommandType = CommandType.Text
            Try
                lector2 = command5.ExecuteReader
            Catch
                MsgBox("Error " & Err.Description)
                Return
            End Try
            Do While lector2.Read
                horaini = ""
                horafin = Nothing

                iduser = lector2.Item("id")
                horaini = lector2.Item("Hora_Inicio")

                ' A NULL Hora_final cannot be converted to String, so the exception is swallowed
                ' and horafin stays Nothing, which marks the incident as still open.
                Try
                    horafin = lector2.Item("Hora_final")
                Catch

                End Try

            Loop
            lector2.Close()
            lector2 = Nothing
            ' Each scan moves through three cases in turn. With no earlier row, horaini is still
            ' Nothing, which equals "" in VB, and a new incident starts. If the last row has no
            ' end time, it is closed with the current time. If the last row is closed, a new row
            ' starts. For example, the first scan inserts a start, the second writes hora_final,
            ' and the third inserts a fresh row.
            DBCon.Close()

            'Cuando sea la primera incidecia del dia y no haya entrada a la misma
            If horaini = "" Then
                If DBCon IsNot Nothing Then
                    DBCon.Close()
                End If
                DBCon.Open()
                Dim command6 As MySqlCommand
                command6 = New MySqlCommand
                command6.CommandText = "INSERT INTO incidencias(codusuario,usuario, fecha,hora_inicio,incidencia,nombre_incidencia) values(@codusuario,@usuario,@fecha,@hora_inicio,@incidencia,@nombre_incidencia)"
                command6.Parameters.AddWithValue("@codusuario", x)
                command6.Parameters.AddWithValue("@usuario", Me.textcompro2.Text)
                command6.Parameters.AddWithValue("@fecha", Fechas)
                command6.Parameters.AddWithValue("@hora_inicio", CStr(HoraFichaje))
                command6.Parameters.AddWithValue("@incidencia", inci)
                command6.Parameters.AddWithValue("@nombre_incidencia", If(nombreinci, ""))
                command6.CommandType = CommandType.Text
                command6.Connection = DBCon
                command6.ExecuteNonQuery()
                DBCon.Close()
                ' inciden records which half of the incident was just written and appears in both
                ' messages.
                inciden = "Inicio"
                Select Case idioma
                    Case 0
                        Me.ToolStripStatusLabel1.Text = "Ultima incidencia Nº " & inci & " - " & nombreinci & " Estado " & inciden & " " & Me.textcompro2.Text & " a las " & DateAndTime.Now.ToString
                    Case 1
                        Me.ToolStripStatusLabel1.Text = "Last Incidence   " & inci & " - " & nombreinci & " Estado " & inciden & " " & Me.textcompro2.Text & " at " & DateAndTime.Now.ToString
                End Select

                NotifyIcon1.BalloonTipTitle = "VELTEVIK Retail - Incidencia"
                NotifyIcon1.BalloonTipText = "Ultima incidencia Nº " & inci & " - " & nombreinci & " Estado " & inciden & " " & Me.textcompro2.Text & " a las " & DateAndTime.Now.ToString
                NotifyIcon1.ShowBalloonTip(1000)
            Else

                'fin de la incidencia
                If horafin = vbNullString Then
                    If DBCon IsNot Nothing Then
                        DBCon.Close()
                    End If
                    DBCon.Open()
                    Dim command7 As MySqlCommand
                    command7 = New MySqlCommand
                    ' Only the row found last, identified by its id in iduser, receives the end
                    ' time.
                    command7.CommandText = "update incidencias set hora_final= @hora_final Where ID = @id"
                    command7.Parameters.AddWithValue("@hora_final", CStr(HoraFichaje))
                    command7.Parameters.AddWithValue("@id", iduser)
                    command7.CommandType = CommandType.Text
                    command7.Connection = DBCon
                    command7.ExecuteNonQuery()
                    DBCon.Close()
                    inciden = "Fin"
                    Select Case idioma
                        Case 0
                            Me.ToolStripStatusLabel1.Text = "Ultima incidencia Nº " & inci & " - " & nombreinci & " Estado " & inciden & " " & Me.textcompro2.Text & " a las " & DateAndTime.Now.ToString
                        Case 1
                            Me.ToolStripStatusLabel1.Text = "Last Incidence   " & inci & " - " & nombreinci & " Estado " & inciden & " " & Me.textcompro2.Text & " at " & DateAndTime.Now.ToString
                    End Select

                    NotifyIcon1.BalloonTipTitle = "VELTEVIK Retail - Incidencia"
                    NotifyIcon1.BalloonTipText = "Ultima incidencia Nº " & inci & " - " & nombreinci & " Estado " & inciden & " " & Me.textcompro2.Text & " a las " & DateAndTime.Now.ToString
                    NotifyIcon1.ShowBalloonTip(1000)
                    'inicio de la incidencia
                Else
                    If DBCon IsNot Nothing Then
                        DBCon.Close()
                    End If
                    DBCon.Open()
                    Dim command6 As MySqlCommand
                    command6 = New MySqlCommand
                    ' Same insert as the first-incident case: once an incident of this type is
                    ' closed, the next scan starts a new row instead of reopening the old one.
                    command6.CommandText = "INSERT INTO incidencias(codusuario,usuario, fecha,hora_inicio,incidencia,nombre_incidencia) values(@codusuario,@usuario,@fecha,@hora_inicio,@incidencia,@nombre_incidencia)"
                    command6.Parameters.AddWithValue("@codusuario", x)
                    command6.Parameters.AddWithValue("@usuario", Me.textcompro2.Text)
                    command6.Parameters.AddWithValue("@fecha", Fechas)
                    command6.Parameters.AddWithValue("@hora_inicio", CStr(HoraFichaje))
                    command6.Parameters.AddWithValue("@incidencia", inci)
                    command6.Parameters.AddWithValue("@nombre_incidencia", If(nombreinci, ""))
                    command6.CommandType = CommandType.Text
                    command6.Connection = DBCon
                    command6.ExecuteNonQuery()
                    DBCon.Close()
                    inciden = "Inicio"

                    Select Case idioma
                        Case 0
                            ' Unlike the other two incident messages, this status text leaves out
                            ' the incident name.
                            Me.ToolStripStatusLabel1.Text = "Ultima incidencia Nº " & inci & " Estado " & inciden & " " & Me.textcompro2.Text & " a las " & DateAndTime.Now.ToString
                        Case 1
                            Me.ToolStripStatusLabel1.Text = "Last Incidence   " & inci & " Estado " & inciden & " " & Me.textcompro2.Text & " at " & DateAndTime.Now.ToString
                    End Select

                    NotifyIcon1.BalloonTipTitle = "VELTEVIK Retail - Incidencia"
                    NotifyIcon1.BalloonTipText = "Ultima incidencia Nº " & inci & " - " & nombreinci & " Estado " & inciden & " " & Me.textcompro2.Text & " a las " & DateAndTime.Now.ToString
                    NotifyIcon1.ShowBalloonTip(1000)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Normal punch: tipo stays Fichaje, so anotar_fichaje flips DF and writes a fichajes row.
    ''' </summary>
    Private Sub FicharToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FicharToolStripMenuItem.Click
        textcompro.Text = ""
        tipo = "Fichaje"
        Dim StrHuella As String
        Dim StrId As String
        StrHuella = NSDK.NSDK_GetHuella()
        StrId = UserIdentify(StrHuella)
    End Sub
    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click

    End Sub
    ''' <summary>
    ''' The incident type list must be filled before ShowDialog blocks on the listinci dialog.
    ''' </summary>
    Private Sub RegistrarIncidenciaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistrarIncidenciaToolStripMenuItem.Click
        llenarincidencias()
        My.Forms.listinci.ShowDialog()

    End Sub
    ''' <summary>
    ''' Item 0 is the localized prompt and is selected. Each incident type follows as "id -
    ''' descripcion", so real types start at index 1.
    ''' </summary>
    Private Sub llenarincidencias()

        My.Forms.listinci.linci.Items.Clear()
        Select Case idioma
            Case 0
                My.Forms.listinci.linci.Items.Add("Escoja Tipo de Incidencia")
            Case 1
                My.Forms.listinci.linci.Items.Add("Select Type of Incidence")
        End Select
        My.Forms.listinci.linci.SelectedIndex = 0
        If DBCon IsNot Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        Dim command As MySqlCommand
        command = New MySqlCommand
        command.Connection = DBCon
        command.CommandText = "SELECT * FROM tipos_incidencia"
        command.CommandType = CommandType.Text
        Dim lector As IDataReader
        Try
            lector = command.ExecuteReader
        Catch
            MsgBox("Error " & Err.Description)
            Return
        End Try
        Do While lector.Read
            My.Forms.listinci.linci.Items.Add(lector.Item("id") & " - " & lector.Item("descripcion"))
        Loop
        lector = Nothing
        DBCon.Close()
    End Sub
    ''' <summary>
    ''' Identifies a fingerprint for an incident. inci must already hold the chosen incident type
    ''' id, because anotar_fichaje looks it up and stores it.
    ''' </summary>
    Public Sub regincidencia()
        textcompro.Text = ""
        ' With tipo "Incidencia" anotar_fichaje skips the fichajes insert and opens or closes an
        ' incident of type inci instead; tipo goes back to "Fichaje" so later entries are punches.
        tipo = "Incidencia"
        Dim StrHuella As String
        Dim StrId As String
        StrHuella = NSDK.NSDK_GetHuella()
        StrId = UserIdentify(StrHuella)
        tipo = "Fichaje"
    End Sub
    ''' <summary>
    ''' The user lists must be filled before the listfich dialog is shown modally.
    ''' </summary>
    Private Sub ListadoDeFichaesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListadoDeFichaesToolStripMenuItem.Click
        llenarusuarios()
        My.Forms.listfich.ShowDialog()
    End Sub

    Private Sub llenarusuarios()
        My.Forms.listfich.usuarioslistados.Items.Clear()
        My.Forms.fichemp.usuariosempa.Items.Clear()
        My.Forms.Listadoinci.usuariosempa.Items.Clear()

        Select Case idioma
            Case 0
                My.Forms.listfich.usuarioslistados.Items.Add("Todos los usuarios")
                My.Forms.fichemp.usuariosempa.Items.Add("Seleccionar un usuario")
                My.Forms.Listadoinci.usuariosempa.Items.Add("Seleccionar un usuario")
            Case 1
                My.Forms.listfich.usuarioslistados.Items.Add("All Users")
                My.Forms.fichemp.usuariosempa.Items.Add("Select User")
                My.Forms.Listadoinci.usuariosempa.Items.Add("Select User")
        End Select
        My.Forms.listfich.usuarioslistados.SelectedIndex = 0
        My.Forms.fichemp.usuariosempa.SelectedIndex = 0
        My.Forms.Listadoinci.usuariosempa.SelectedIndex = 0

        If DBCon IsNot Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        Dim command As MySqlCommand
        command = New MySqlCommand
        command.Connection = DBCon
        command.CommandText = "SELECT * FROM usuarios"
        command.CommandType = CommandType.Text
        Dim lector As IDataReader

        Try
            lector = command.ExecuteReader
        Catch
            MsgBox("Error " & Err.Description)
            Return
        End Try
        Do While lector.Read
            My.Forms.listfich.usuarioslistados.Items.Add(lector.Item("id") & " - " & lector.Item("nombre"))
            My.Forms.fichemp.usuariosempa.Items.Add(lector.Item("id") & " - " & lector.Item("nombre"))
            My.Forms.Listadoinci.usuariosempa.Items.Add(lector.Item("id") & " - " & lector.Item("nombre"))

        Loop
        lector = Nothing
        DBCon.Close()

    End Sub


End Class
