' Holds the main form's menu handlers, session buttons and helper routines. Schedule helpers fill
' the schedule selector and the schedule editor from the MySQL horarios table, each one reopening
' the shared DBCon connection and closing it again. The session buttons read a fingerprint through
' NSDK and pass it to UserIdentify, or log a manual logout and hide the admin menus. Other
' handlers drop the database behind a confirmation code, export a DataGridView to a CSV report,
' derive the registration strings from the disk model, toggle tray visibility and save the
' language choice held in idioma.
Imports System.ComponentModel
Imports System.Threading
Imports System.IO
Imports System.Text
Imports System.Timers
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms

Imports System.Security.AccessControl
Imports Microsoft.VisualBasic

Imports MySql.Data.MySqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the schedule selector on listhorarios. Index 0 always holds a prompt in the current
    ''' language, so schedule ids start at index 1. On a query error it shows the message and leaves
    ''' only the prompt.
    ''' </summary>
    Public Sub llenarnumhorarios()
        listhorarios.snhorario.Items.Clear()
        Select Case idioma
            Case 0
                listhorarios.snhorario.Items.Add("Escoja Horario")
            Case 1
                listhorarios.snhorario.Items.Add("Select Schedule")
        End Select
        listhorarios.snhorario.SelectedIndex = 0

        ' DBCon is shared by every routine here, so it is closed first. Calling Open on a
        ' connection that is already open would throw.
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        Dim DBCmd As MySqlCommand
        DBCmd = New MySqlCommand
        DBCmd.Connection = DBCon
        DBCmd.CommandText = "SELECT * FROM horarios"
        DBCmd.CommandType = CommandType.Text
        Dim DBread As IDataReader
        Try
            DBread = DBCmd.ExecuteReader()
        Catch
            MsgBox("Error " & Err.Description)
            DBCon.Close()
            Exit Sub
        End Try
        While DBread.Read
            ' Adds each row's id as its own item, in the order the reader returns the rows.
            listhorarios.snhorario.Items.Add(DBread.Item("id"))
        End While
        DBread.Close()
        DBread = Nothing
        DBCon.Close()
    End Sub

    ''' <summary>
    ''' Loads one schedule into the listhorarios editor. Column prefixes l, m, x, j, v, s and d map
    ''' to control suffixes 0 to 6, Monday to Sunday. Each day has two entry/exit pairs and a
    ''' working-day flag. If no row matches, the controls keep their earlier values.
    ''' </summary>
    Public Sub showdatahorarios(id As Integer)
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If

        DBCon.Open()

        Dim DBCmd As MySqlCommand
        DBCmd = New MySqlCommand
        DBCmd.Connection = DBCon
        DBCmd.CommandText = "SELECT * FROM horarios where id = @id"
        ' The id is sent as a string parameter, not spliced into the SQL text.
        DBCmd.Parameters.AddWithValue("@id", CStr(id))
        DBCmd.CommandType = CommandType.Text
        Dim lunes As Integer
        Dim martes As Integer
        Dim miercoles As Integer
        Dim jueves As Integer
        Dim viernes As Integer
        Dim sabado As Integer
        Dim domingo As Integer

        Dim DBread As IDataReader
        Try
            DBread = DBCmd.ExecuteReader()
        Catch
            MsgBox("Error " & Err.Description)
            DBCon.Close()
            Exit Sub
        End Try
        ' The id filter normally yields one row. If there were more, each would overwrite the
        ' controls and the last row would win.
        While DBread.Read
            With listhorarios
                .hentr1_0.Text = DBread.Item("lhe1")
                .hsal1_0.Text = DBread.Item("lhs1")
                .hentr2_0.Text = DBread.Item("lhe2")
                .hsal2_0.Text = DBread.Item("lhs2")
                lunes = DBread.Item("ll")
                ' The flag column is compared with 1. Any other value, 0 included, unchecks the
                ' working-day box. The same rule applies to each day below.
                If lunes = 1 Then
                    .labo_0.Checked = True
                Else
                    .labo_0.Checked = False
                End If

                .hentr1_1.Text = DBread.Item("mhe1")
                .hsal1_1.Text = DBread.Item("mhs1")
                .hentr2_1.Text = DBread.Item("mhe2")
                .hsal2_1.Text = DBread.Item("mhs2")
                martes = DBread.Item("ml")
                If martes = 1 Then
                    .labo_1.Checked = True
                Else
                    .labo_1.Checked = False
                End If

                .hentr1_2.Text = DBread.Item("xhe1")
                .hsal1_2.Text = DBread.Item("xhs1")
                .hentr2_2.Text = DBread.Item("xhe2")
                .hsal2_2.Text = DBread.Item("xhs2")
                miercoles = DBread.Item("xl")
                If miercoles = 1 Then
                    .labo_2.Checked = True
                Else
                    .labo_2.Checked = False
                End If

                .hentr1_3.Text = DBread.Item("jhe1")
                .hsal1_3.Text = DBread.Item("jhs1")
                .hentr2_3.Text = DBread.Item("jhe2")
                .hsal2_3.Text = DBread.Item("jhs2")
                jueves = DBread.Item("jl")
                If jueves = 1 Then
                    .labo_3.Checked = True
                Else
                    .labo_3.Checked = False
                End If

                .hentr1_4.Text = DBread.Item("vhe1")
                .hsal1_4.Text = DBread.Item("vhs1")
                .hentr2_4.Text = DBread.Item("vhe2")
                .hsal2_4.Text = DBread.Item("vhs2")
                viernes = DBread.Item("vl")
                If viernes = 1 Then
                    .labo_4.Checked = True
                Else
                    .labo_4.Checked = False
                End If

                .hentr1_5.Text = DBread.Item("she1")
                .hsal1_5.Text = DBread.Item("shs1")
                .hentr2_5.Text = DBread.Item("she2")
                .hsal2_5.Text = DBread.Item("shs2")
                sabado = DBread.Item("sl")
                If sabado = 1 Then
                    .labo_5.Checked = True
                Else
                    .labo_5.Checked = False
                End If

                .hentr1_6.Text = DBread.Item("dhe1")
                .hsal1_6.Text = DBread.Item("dhs1")
                .hentr2_6.Text = DBread.Item("dhe2")
                .hsal2_6.Text = DBread.Item("dhs2")
                domingo = DBread.Item("dl")
                If domingo = 1 Then
                    .labo_6.Checked = True
                Else
                    .labo_6.Checked = False
                End If

            End With

        End While
        DBread.Close()
        DBread = Nothing
        DBCon.Close()
    End Sub


    ''' <summary>
    ''' Guards the database drop with a code typed into an InputBox. The code must equal the text of
    ''' inicio.nserie exactly. On success it also deletes the fingerprint file and ends the process.
    ''' </summary>
    Private Sub ElimiarBaseDeDatosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ElimiarBaseDeDatosToolStripMenuItem.Click

        Dim respuesta As String


        Select Case idioma
            Case 0
                respuesta = InputBox("Por favor introduzca el codigo de confirmacion", "Password")
            Case 1
                respuesta = InputBox("Please enter the confirmation code", "Password")
        End Select
        If respuesta = inicio.nserie.Text Then
            If Not DBCon Is Nothing Then
                DBCon.Close()
            End If
            DBCon.Open()

            Dim sql As String
            ' This drops the whole RENBELIX database, not just its tables; it cannot be undone from the
            ' program.
            sql = ("Drop database RENBELIX;")

            Dim Comand As New MySqlCommand
            Comand.CommandText = sql
            Comand.CommandType = CommandType.Text
            Comand.Connection = DBCon
            Comand.ExecuteNonQuery()
            DBCon.Close()

            ' The path is built by plain concatenation, so ruta_huellas.Text must already end with
            ' a path separator.
            Kill(ruta_huellas.Text & "DSChubc.fdb")


            Select Case idioma
                Case 0
                    MsgBox("Base de Datos y Huellas Borrada")
                Case 1
                    MsgBox("Database and Fingerprints Deleted")
            End Select
            End
        Else

            Select Case idioma
                Case 0
                    MsgBox("Identificacion Erronea", MsgBoxStyle.Critical)
                Case 1
                    MsgBox("Identification Error", MsgBoxStyle.Critical)
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Queries WMI for disk drives and stops at the first one whose model is not empty. That model
    ''' goes into modelo_disco and then to PasaANumerosH. With no drives, modelo_disco keeps its
    ''' earlier value. If every model is empty, it ends up holding the last one.
    ''' </summary>
    Public Sub VolumeSerialNumber()
        Dim buscar As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")

        For Each info As System.Management.ManagementObject In buscar.Get()
            Dim discoduro As New discoduro()
            discoduro.Tipo = info("InterfaceType").ToString()
            discoduro.Modelo = info("Model").ToString()
            modelo_disco = discoduro.Modelo
            If discoduro.Modelo <> String.Empty Then
                Exit For
            End If
        Next
        ' The returned string is discarded here; the call matters for the text it writes into the
        ' registro form.
        PasaANumerosH(modelo_disco)
    End Sub

    ''' <summary>
    ''' Turns each character into a two-digit hex code and joins the codes, so "AB" becomes "4142".
    ''' The result returned is the first 30 hex digits. Eight values derived from single hex digits
    ''' are written to registro as the machine code, and four sums of them form the key shown in
    ''' registro.Label9.
    ''' </summary>
    Public Function PasaANumerosH(texto As String) As String


        Dim measure2 As String = ""
        Dim Resultado As String
        Dim Clave0 As String
        Dim Clave1 As String
        Dim Clave2 As String
        Dim Clave3 As String

        Dim Contador1 As Long = 1
        Dim Contador2 As Long


        Contador2 = Len(texto)
        For Contador1 = Contador1 To Contador2
            Dim measure As String
            measure = Hex(Asc(Mid(texto, Contador1, 1)))
            ' Pads codes below 16 so that every character takes exactly two hex digits and the
            ' digit positions below stay fixed.
            If Len(measure) = 1 Then measure = "0" & measure
            measure2 = measure2 + measure
        Next

        Resultado = Mid(measure2, 1, 30)

        Dim mide2 As String
        Dim kv1 As Integer = 999
        Dim kv2 As Integer = 999
        Dim kv3 As Integer = 999
        Dim kv4 As Integer = 999
        Dim kv5 As Integer = 999
        Dim kv6 As Integer = 999
        Dim kv7 As Integer = 999
        Dim kv8 As Integer = 999
        mide2 = measure2

        ' Each kv is 999 minus one hex digit times a weight. Val gives 0 for digits A to F and for
        ' positions past the end, so those cases leave kv at 999. Example: a model starting with
        ' "S" gives "53", so digit 1 is 5 and kv1 is 999 - 5*72 = 639.
        kv1 = kv1 - Val(Mid(mide2, 1, 1)) * 72
        kv2 = kv2 - Val(Mid(mide2, 12, 1)) * 54
        kv3 = kv3 - Val(Mid(mide2, 3, 1)) * 5
        kv4 = kv4 - Val(Mid(mide2, 14, 1)) * 85
        kv5 = kv5 - Val(Mid(mide2, 25, 1)) * 13
        kv6 = kv6 - Val(Mid(mide2, 6, 1)) * 69
        kv7 = kv7 - Val(Mid(mide2, 27, 1)) * 91
        kv8 = kv8 - Val(Mid(mide2, 18, 1)) * 59
        registro.nmaquina.Text = kv1 & "-" & kv2 & "-" & kv3 & "-" & kv4 & "-" & kv5 & "-" & kv6 & "-" & kv7 & "-" & kv8

        ' The Clave variables are strings, so the sums are stored as text and converted back to
        ' numbers by Hex. From the example above, Clave0 = 639 + 13 = 652, which Hex renders as
        ' "28C".
        Clave0 = kv1 + 13
        Clave1 = (kv2 + 15 + (kv3 + 11)) * 2
        Clave2 = kv4 + 2 + (kv6 + 214)
        Clave3 = kv7 + 2 + (kv8 * 7)

        registro.Label9.Text = "RENBELIX-" & Hex(Clave0) & "-" & Hex(Clave1) & "-" & Hex(Clave2) & "-" & Hex(Clave3)

        Return Resultado

    End Function

    Private Sub AcercaDeDSCetailToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AcercaDeDCPRetailToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Hides the form to the tray and shows the notify icon's balloon tip, passing a 30 millisecond
    ''' timeout.
    ''' </summary>
    Private Sub MinimizarToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Me.Visible = False
        NotifyIcon1.ShowBalloonTip(30)

    End Sub

    ''' <summary>
    ''' Double-clicking the tray icon toggles the form, showing the balloon tip only when it hides.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        If Me.Visible = True Then
            NotifyIcon1.ShowBalloonTip(30)
            Me.Visible = False
        Else
            Me.Visible = True
        End If
    End Sub

    Private Sub AyudaToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            ' Relative to AppPath. A missing or unreadable help file is reported in a message box
            ' rather than thrown.
            Help.ShowHelp(Me, AppPath & "\Resources\Ayuda DCP Retail.chm")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error al Cargar ayuda", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub AcercaDeDCPRetailToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AcercaDeDCPRetailToolStripMenuItem1.Click
        acercade.ShowDialog()
    End Sub

    Private Sub AyudaToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles AyudaToolStripMenuItem.Click
        Try
            Help.ShowHelp(Me, AppPath & "\Resources\Ayuda DCP Retail.chm")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error al Cargar ayuda", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub RegistrarDCPRetailToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegistrarDCPRetailToolStripMenuItem.Click
        ' Button3 is disabled before the registration dialog opens, so when opened from this menu
        ' the dialog starts with that button off.
        registro.Button3.Enabled = False
        registro.ShowDialog()
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' Writes every cell of the grid, header first, as semicolon-separated UTF-8 lines to a
    ''' time-stamped file under C:\Informes, then opens it with the associated program.
    ''' </summary>
    Public Function Exportar(datgr As DataGridView)

        Dim filas As Object = datgr.RowCount
        Dim columnas As Object = datgr.ColumnCount

        Dim Salida As String
        Dim fecha As String
        fecha = Now.ToString
        ' Slashes and colons from the current date-time text are replaced with dashes because
        ' Windows file names cannot contain them.
        fecha = Replace(fecha, "/", "-")
        fecha = Replace(fecha, ":", "-")
        Salida = "c:\Informes\Informe - " & fecha & ".csv"
        Try
            ' Deleting first means OpenWrite starts from an empty file. The empty Catch ignores
            ' the case where nothing exists yet.
            File.Delete(Salida)
        Catch
        End Try
        Try
            ' Errors are swallowed, so a folder that already exists does not stop the export.
            MkDir("c:\informes")
        Catch
        End Try


        Dim Texto As Object

        ' Si el archivo ya existe; para mysalida se abre el archivo existente. 
        ' escribe texto en un archivo de texto
        Dim mySalida As System.IO.Stream = System.IO.File.OpenWrite(Salida)
        Dim sw As New System.IO.StreamWriter(mySalida, System.Text.Encoding.UTF8)
        'Creación de los titulos

        Dim matar As Object
        For e = 0 To columnas - 1
            Texto = Texto & datgr.Columns(e).Name & ";"
        Next
        ' Drops the trailing separator left by the loop: "id;nombre;" becomes "id;nombre".
        Texto = Mid(Texto, 1, Texto.ToString.Length - 1)
        sw.WriteLine(Texto)
        Texto = Nothing

        ' ------fin de los títulos
        For f = 0 To filas - 1
            For E = 0 To columnas - 1
                ' Cell values are concatenated as-is, with no quoting, and an empty cell adds
                ' nothing before its semicolon.
                Texto = Texto & datgr.Item(E, f).Value & ";"
            Next
            Texto = Mid(Texto, 1, Texto.ToString.Length - 1)
            sw.WriteLine(Texto)
            Texto = Nothing
        Next
        sw.Close()
        'Llamada al programa que abre la consulta
        Try
            ' Any failure to open the file skips the saved-folder notice and shows the exception
            ' instead; the file stays written either way.
            System.Diagnostics.Process.Start(Salida)


            ' fin de la llamada al programa que abre la consulta
            Select Case idioma
                Case 0
                    MsgBox("El informe se guardo en la carpeta 'C:\Informes'")
                Case 1
                    MsgBox("The report was saved in the folder 'C:\Informes'")
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.Source)
        End Try
    End Function

    Private Sub BindingSource1_CurrentChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub ReportViewer2_Load(sender As Object, e As EventArgs)

    End Sub

    Private Sub reportDocument1_InitReport(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button1_Click_2(sender As Object, e As EventArgs) Handles Button1.Click


        ' Blocks keyboard and mouse input and stops the four timers for the length of the
        ' fingerprint capture. Everything is re-enabled once UserIdentify returns.
        bloq_teclado_rat.BlockInput(True)
        bloq_teclado_rat.Bloquear(15, 20)
        Button1.Enabled = False
        Timer1.Enabled = False
        Timer2.Enabled = False
        Timer3.Enabled = False
        Timer4.Enabled = False

        textcompro.Text = ""
        usuario_simpel.Text = ""
        password_simpel.Text = ""

        ' Lets the cleared text boxes repaint before the blocking fingerprint read starts.
        Application.DoEvents()

        accion.Text = "Inicio Sesion"
        tipo = "Fichaje"
        Dim id As String
        Dim puntos As String

        ' The captured fingerprint data is passed straight to UserIdentify, with tipo already set
        ' to "Fichaje" beforehand.
        puntos = NSDK.NSDK_GetHuella

        id = UserIdentify(puntos)

        Button1.Enabled = True
        Timer3.Enabled = True
        Timer1.Enabled = True
        Timer2.Enabled = True
        Timer4.Enabled = True
        bloq_teclado_rat.BlockInput(False)

    End Sub

    Private Sub Button2_Click_2(sender As Object, e As EventArgs) Handles Button2.Click

        accion.Text = "Fin sesion manual"
        ' Records the logout against the user still shown in textcompro, so it must run before
        ' that box is reset below.
        anotar_fichaje(textcompro.Text, accion.Text)

        textcompro.Text = "----"
        textcompro2.Text = "Desconocido"
        est_Sis.Text = "Sistema Bloqueado: Logeado: Usuario no reconocido"

        ' Puts the form back into its locked state. The session timer stops, the login button
        ' returns, and the session panels and admin menus are hidden.
        Timer7.Enabled = False
        Button2.Visible = False
        Button1.Visible = True
        Label19.Visible = False
        GroupBox7.Visible = False
        seg_rest_Se.Visible = False
        GroupBox8.Visible = False
        GroupBox6.Visible = False
        ConfiguracionToolStripMenuItem.Visible = False
        HorariosToolStripMenuItem.Visible = False
        BaseDeDatosToolStripMenuItem.Visible = False
        FichajesToolStripMenuItem.Visible = False
        DepartamentosToolStripMenuItem.Visible = False
        UsuariosToolStripMenuItem.Visible = False

        cerra_p1()
        cerra_p2()
        cerra_p3()
        cerra_p4()
        cerra_p5()
        cerra_p6()
        cerra_p7()
        cerra_p8()
        cerra_p9()
        cerra_p10()
        cerra_p11()
        cerra_p12()
        cerra_p13()
        cerra_p14()
        cerra_p15()
        cerra_p16()


        aviso_ses.TopMost = False
        aviso_ses.Hide()

    End Sub

    Private Sub RestaurarDCPRetailToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RestaurarDCPRetailToolStripMenuItem.Click

        If Me.Visible = True Then
            NotifyIcon1.ShowBalloonTip(30)
            Me.Visible = False
        Else
            Me.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Performs the same identification as Button1 but without blocking input or pausing the
    ''' timers.
    ''' </summary>
    Private Sub MarcarFichajeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarcarFichajeToolStripMenuItem.Click


        textcompro.Text = ""

        tipo = "Fichaje"

        Dim id As String
        Dim puntos As String
        puntos = NSDK.NSDK_GetHuella

        id = UserIdentify(puntos)

    End Sub

    Private Sub MarcarIncidenciaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarcarIncidenciaToolStripMenuItem.Click

        ' The incidence list is filled before the dialog opens, so the dialog shows current data.
        llenarincidencias()
        listinci.ShowDialog()

    End Sub

    Private Sub ArchivoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArchivoToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Switches to English and saves the choice as a single digit to
    ''' c:\infoRENBELIX\idiomaRENBELIX.dp, then calls idioma1.
    ''' </summary>
    Private Sub InglesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InglesToolStripMenuItem.Click

        EspañolToolStripMenuItem.CheckState = CheckState.Unchecked
        InglesToolStripMenuItem.CheckState = CheckState.Checked

        Try

            idioma = 1
            Dim nombreArchivo As String
            Dim fs As FileStream
            Dim SW As StreamWriter
            nombreArchivo = "c:\infoRENBELIX\idiomaRENBELIX.dp"
            ' OpenOrCreate does not truncate the file. Writing the one-character value overwrites
            ' the previous one-character value in place. Write errors are ignored, so the
            ' in-memory language changes even if saving fails.
            fs = File.Open(nombreArchivo, FileMode.OpenOrCreate, FileAccess.Write)
            SW = New StreamWriter(fs)
            SW.Write(idioma)
            SW.Close()
        Catch
        End Try
        idioma1()

    End Sub

End Class
