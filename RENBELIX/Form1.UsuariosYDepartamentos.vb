Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Management
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports NBioBSPCOMLib

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Conexion()
        Dim todobien As Boolean
        Dim b As Integer

        todobien = True
        bd = "RENBELIX"
        usu = "root"
        constr = "server=" & serv & ";uid=" & usu & ";password=" & PASS & ";database=" & bd
        DBCon = New MySqlConnection(constr)
        DBCon2 = New MySqlConnection(constr)
        DBCon3 = New MySqlConnection(constr)
        Try
            DBCon.Open()
            DBCon.Close()
            Timer1.Enabled = True
            pbd.BackColor = Color.Green
        Catch myerror As MySqlException
            Select Case idioma
                Case 0
                    MsgBox("No se creo la base de datos." & vbCrLf + myerror.Message.ToString())
                Case 1
                    MsgBox("Database Not Builded" & vbCrLf + myerror.Message.ToString())

            End Select
            pbd.BackColor = Color.Red
            CrearBD.ShowDialog()
            todobien = False
            Exit Sub
        End Try

    End Sub
    Private Sub cmdLoadDB_Click()
        Dim dbname As String
        ToolStripStatusLabel1.Text = "Cargando Huellas"

        On Error Resume Next

        dbname = ""
        dbname = ruta_huellas.Text + "DSChubc.fdb"
        ToolStripStatusLabel1.Text = dbname
        ' Load DB'
        If dbname <> "" Then
            If NSDK_LoadDB(dbname) = 0 Then
                ToolStripStatusLabel1.Text = "Cargado Correctamente " & dbname
                phuellas.BackColor = Color.Green
            End If
        Else
            ToolStripStatusLabel1.Text = "Error Cargando Huellas: " & dbname
            phuellas.BackColor = Color.Red
            Exit Sub
        End If
        ActInfoDB()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        textcompro.Text = ""
        Dim sUserFIR As String
        sUserFIR = NSDK_GetHuella()

        ' Identify a user with scanning
        Call UserIdentify(sUserFIR)
    End Sub
    Function UserIdentify(ByVal sUserFIR As String) As String

        Dim userID As String = NSDK_IdentifyUser(sUserFIR, 5)
        Dim rlogin As IDataReader
        Dim datauser As MySqlCommand

        If userID <> "" Then

            userID = userID
            userID = Microsoft.VisualBasic.Right(userID, 4)
            textcompro.Text = userID
            If Not (DBCon Is Nothing) Then DBCon.Close()
            DBCon.Open()
            datauser = New MySqlCommand
            datauser.Connection = DBCon
            datauser.CommandText = "SELECT * FROM usuarios where id = @id"
            datauser.Parameters.AddWithValue("@id", userID)
            datauser.CommandType = CommandType.Text

            Dim usuad As Integer
            Try
                rlogin = datauser.ExecuteReader()

            Catch ex As Exception
                MsgBox("Error " & Err.Description)
                Exit Function
            End Try
            Dim e As Exception
            While rlogin.Read()
                textcompro2.Text = rlogin("Nombre")
                usuad = rlogin("administrador")
                Try
                    usuario_simpel.Text = rlogin("usu_simpel")

                    password_simpel.Text = rlogin("pass_simpel")
                Catch ex As Exception

                End Try

                Try
                    seg_ses.Text = 60 * Int(rlogin("min_max"))
                Catch

                End Try


            End While
            rlogin = Nothing
            DBCon.Close()
            anotar_fichaje(CInt(userID), accion.Text)

            seg_rest_Se.Text = seg_ses.Text
            Timer7.Enabled = True
            Button1.Visible = False
            Label19.Visible = True
            seg_rest_Se.Visible = True
            Button2.Visible = True
            ses_Sesion = 0
            GroupBox7.Visible = True
            If usuad = 1 Then
                GroupBox6.Visible = True
                ConfiguracionToolStripMenuItem.Visible = True
                BaseDeDatosToolStripMenuItem.Visible = True
                FichajesToolStripMenuItem.Visible = True
                UsuariosToolStripMenuItem.Visible = True
                GroupBox8.Visible = True
                est_Sis.Text = "Sistema Desbloqueado Administracion: Logeado: " + textcompro2.Text
            Else
                ' A user who is not an administrator gets none of the administration a previous
                ' login showed.
                GroupBox6.Visible = False
                ConfiguracionToolStripMenuItem.Visible = False
                BaseDeDatosToolStripMenuItem.Visible = False
                FichajesToolStripMenuItem.Visible = False
                UsuariosToolStripMenuItem.Visible = False
                GroupBox8.Visible = False
                est_Sis.Text = "Sistema Desbloqueado: Logeado: " + textcompro2.Text
            End If
            Button2.Enabled = True


        Else
            GroupBox7.Visible = False
            GroupBox6.Visible = False
            ConfiguracionToolStripMenuItem.Visible = False
            BaseDeDatosToolStripMenuItem.Visible = False
            FichajesToolStripMenuItem.Visible = False
            DepartamentosToolStripMenuItem.Visible = False
            UsuariosToolStripMenuItem.Visible = False
            textcompro.Text = "----"
            textcompro2.Text = "Desconocido"
            est_Sis.Text = "Sitema Bloqueado: Logeado: Usuario no reconocido"
            Timer7.Enabled = False
            Button2.Visible = False
            Button1.Visible = True
            Label19.Visible = False
            seg_rest_Se.Visible = False

        End If
    End Function

    Private Sub AltaDeUsuarioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AltaDeUsuarioToolStripMenuItem.Click
        altausuario.faltaalta.Text = Format(Now.Date, "yyyy-MM-dd")
        llenardepartamentos()
        llenarseccionesalta()
        llenarnumhorariosalta()
        ultid()
        altausuario.ShowDialog()

    End Sub
    Private Sub llenardepartamentos()
        altausuario.departamentoALTA.Items.Clear()
        secciones.depsec.Items.Clear()
        secciones.depsecn.Items.Clear()
        listusu.departamento.Items.Clear()
        Select Case idioma
            Case 0
                altausuario.departamentoALTA.Items.Add("Escoja Departamento")
                secciones.depsec.Items.Add("Escoja Departamento")
                secciones.depsecn.Items.Add("Escoja Departamento")
                listusu.departamento.Items.Add("Escoja Departamento")
            Case 1
                altausuario.departamentoALTA.Items.Add("Select Depatment")
                secciones.depsec.Items.Add("Select Depatment")
                secciones.depsecn.Items.Add("Select Depatment")
                listusu.departamento.Items.Add("Select Depatment")

        End Select

        altausuario.departamentoALTA.SelectedIndex = 0

        secciones.depsec.SelectedIndex = 0
        secciones.depsecn.SelectedIndex = 0
        listusu.departamento.SelectedIndex = 0
        Dim rlogin As IDataReader
        Dim datauser As MySqlCommand

        If Not (DBCon Is Nothing) Then DBCon.Close()

        DBCon.Open()
        datauser = New MySqlCommand
        datauser.Connection = DBCon
        datauser.CommandText = "SELECT * FROM DEPARTAMENTOS"
        datauser.CommandType = CommandType.Text

        Try
            rlogin = datauser.ExecuteReader()

        Catch ex As Exception
            MsgBox("Error " & Err.Description)
            Exit Sub
        End Try

        While rlogin.Read()
            altausuario.departamentoALTA.Items.Add(rlogin("descripcion"))
            secciones.depsec.Items.Add(rlogin("descripcion"))
            secciones.depsecn.Items.Add(rlogin("descripcion"))
            listusu.departamento.Items.Add(rlogin("descripcion"))
        End While
        rlogin = Nothing
        DBCon.Close()

    End Sub
    Sub Guardaralta()
        Dim seccion As String

        Dim azl, adm, azm, azx, azj, azv As String
        With altausuario
            If .CheckBox1.Checked = True Then
                azl = 1
            Else
                azl = 0
            End If
            If .az1.Checked = True Then
                azm = "1"
            Else
                azm = "0"
            End If
            If .az2.Checked = True Then
                azx = "1"
            Else
                azx = "0"
            End If
            If .az3.Checked = True Then
                azj = "1"
            Else
                azj = "0"
            End If
            If .az4.Checked = True Then
                azv = "1"
            Else
                azv = "0"
            End If

            If .CheckBox1.Checked = True Then
                azl = 1
            Else
                azl = 0
            End If
            If .CheckBox2.Checked = True Then
                adm = 1
            Else
                adm = 0
            End If

            Dim datauser As MySqlCommand
            datauser = New MySqlCommand
            datauser.Connection = DBCon
            Dim longitud As Integer

            longitud = Len(.seccionalta.SelectedItem.ToString())
            Dim letra As String
            For j As Integer = 1 To longitud
                letra = Mid(.seccionalta.SelectedItem.ToString(), j, 1)
                If letra = " " Then
                    Dim l As Integer
                    l = j - 1
                    seccion = Mid(.seccionalta.SelectedItem.ToString(), 1, l)
                    Exit For
                End If
            Next


            If Not (DBCon Is Nothing) Then DBCon.Close()
            DBCon.Open()
            datauser.CommandText = "INSERT INTO usuarios(min_max,administrador,nombre,apellidos,telefono,fechaalta,EMAIL,ANACIMIENTO, CARGO, INFOEXTRA, DEPARTAMENTO, seccion,HORARIO,DF,ACTIVO,az1,hz1,az2,hz2,az3,hz3,az4,hz4,usu_simpel,pass_simpel) values(@min_max,@administrador,@nombre,@apellidos,@telefono,@fechaalta,@email,@anacimiento,@cargo,@infoextra,@departamento,@seccion,@horario,'f',@activo,'','','','','','','','',@usu_simpel,@pass_simpel)"
            datauser.Parameters.AddWithValue("@min_max", .min_max.Text)
            datauser.Parameters.AddWithValue("@administrador", adm)
            datauser.Parameters.AddWithValue("@nombre", .nombrealta.Text)
            datauser.Parameters.AddWithValue("@apellidos", .apellidosalta.Text)
            datauser.Parameters.AddWithValue("@telefono", .telefonoalta.Text)
            datauser.Parameters.AddWithValue("@fechaalta", .faltaalta.Text)
            datauser.Parameters.AddWithValue("@email", .emailalta.Text)
            datauser.Parameters.AddWithValue("@anacimiento", .ANACIMIENTOALTA.Text)
            datauser.Parameters.AddWithValue("@cargo", .CARGOALTA.Text)
            datauser.Parameters.AddWithValue("@infoextra", .INFOEXTRAALTA.Text)
            datauser.Parameters.AddWithValue("@departamento", CStr(.departamentoALTA.SelectedIndex))
            datauser.Parameters.AddWithValue("@seccion", If(seccion, ""))
            datauser.Parameters.AddWithValue("@horario", CStr(.horarioALTA.SelectedIndex))
            datauser.Parameters.AddWithValue("@activo", azl)
            datauser.Parameters.AddWithValue("@usu_simpel", .u_sim.Text)
            datauser.Parameters.AddWithValue("@pass_simpel", .p_sim.Text)
            datauser.CommandType = CommandType.Text
            datauser.ExecuteNonQuery()
            DBCon.Close()
        End With


    End Sub
    Sub llenarseccionesalta2()
        Dim rlogin As IDataReader
        altausuario.seccionalta.Items.Clear()
        Select Case idioma
            Case 0
                altausuario.seccionalta.Items.Add("Escoja Seccion")
            Case 1
                altausuario.seccionalta.Items.Add("Select Section")
        End Select
        altausuario.seccionalta.SelectedIndex = 0
        Dim datauser As New MySqlCommand

        If Not (DBCon Is Nothing) Then DBCon.Close()
        DBCon.Open()
        datauser.Connection = DBCon
        datauser.CommandText = "SELECT * FROM secciones where ndepartamento = @ndepartamento"
        datauser.Parameters.AddWithValue("@ndepartamento", altausuario.departamentoALTA.SelectedIndex)
        datauser.CommandType = CommandType.Text
        Try
            rlogin = datauser.ExecuteReader()

        Catch ex As Exception
            MsgBox("Error " & Err.Description)
            Exit Sub
        End Try

        While rlogin.Read()
            altausuario.seccionalta.Items.Add(rlogin("id") & " - " & rlogin("seccion"))

        End While

        rlogin = Nothing
        DBCon.Close()

    End Sub
    Private Sub llenarseccionesalta()
        altausuario.seccionalta.Items.Clear()
        Select Case idioma
            Case 0
                altausuario.seccionalta.Items.Add("Escoja Departamento Primero")
            Case 1
                altausuario.seccionalta.Items.Add("Select Department First")

        End Select

        altausuario.seccionalta.SelectedIndex = 0
    End Sub
    Private Sub llenarnumhorariosalta()
        altausuario.horarioALTA.Items.Clear()
        listusu.horario.Items.Clear()
        Select Case idioma
            Case 0
                altausuario.horarioALTA.Items.Add("Escoja Horario")
                listusu.horario.Items.Add("Escoja Horario")
            Case 1
                altausuario.horarioALTA.Items.Add("Select Schedule ")
                listusu.horario.Items.Add("Select Schedule")

        End Select

        listusu.horario.SelectedIndex = 0
        Dim rlogin As IDataReader
        Dim datauser As MySqlCommand

        If Not (DBCon Is Nothing) Then DBCon.Close()

        DBCon.Open()
        datauser = New MySqlCommand
        datauser.Connection = DBCon
        datauser.CommandText = "SELECT * FROM horarios"
        datauser.CommandType = CommandType.Text

        Try
            rlogin = datauser.ExecuteReader()

        Catch ex As Exception
            MsgBox("Error " & Err.Description)
            Exit Sub
        End Try

        While rlogin.Read()
            altausuario.horarioALTA.Items.Add(rlogin("id"))
            listusu.horario.Items.Add(rlogin("id"))
        End While
        rlogin = Nothing
        DBCon.Close()
        altausuario.horarioALTA.SelectedIndex = Math.Min(1, altausuario.horarioALTA.Items.Count - 1)
    End Sub
    Sub ultid()
        Dim rlogin As IDataReader
        Dim datauser As MySqlCommand
        Dim cuenta As Integer
        datauser = New MySqlCommand
        If Not (DBCon Is Nothing) Then DBCon.Close()

        DBCon.Open()
        datauser.Connection = DBCon
        datauser.CommandText = "SELECT * FROM usuarios "
        Try
            rlogin = datauser.ExecuteReader()

        Catch

            MsgBox("Error")
            Exit Sub
        End Try

        While rlogin.Read()
            cuenta = Val(rlogin("id"))
        End While
        rlogin.Close()
        rlogin = Nothing
        DBCon.Close()
        altausuario.codalta.Text = cuenta + 1

    End Sub
    Sub ulthorario()
        Dim rlogin As IDataReader
        Dim datauser As MySqlCommand
        Dim cuenta As Integer
        datauser = New MySqlCommand
        If Not (DBCon Is Nothing) Then DBCon.Close()

        DBCon.Open()
        datauser.Connection = DBCon
        datauser.CommandText = "SELECT * FROM horarios"
        Try
            rlogin = datauser.ExecuteReader()

        Catch
            Exit Sub
        End Try

        While rlogin.Read()
            cuenta = Val(rlogin("id"))
        End While
        rlogin.Close()
        rlogin = Nothing
        Nhorario.Numnhorario.Text = cuenta + 1
        DBCon.Close()

    End Sub

    Private Sub UsuariosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsuariosToolStripMenuItem.Click

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub DepartametosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepartametosToolStripMenuItem.Click
        SHOWDATA2()
        showgrid2()
        ultid2()
        departamentos.ShowDialog()
    End Sub

    Private Sub showgrid2()
        Dim datauser As New MySqlCommand

        If Not (DBCon Is Nothing) Then DBCon.Close()

        DBCon.Open()

        datauser.Connection = DBCon

        datauser.CommandText = "SELECT * FROM Departamentos"
        datauser.CommandType = CommandType.Text
        datauser.Connection = DBCon
        Dim adapter As New MySqlDataAdapter(datauser)
        Dim ds As New DataSet()
        adapter.Fill(ds)
        departamentos.DataGrid2.DataSource = ds.Tables(0).DefaultView
        DBCon.Close()
    End Sub
    Sub showgrid3()
        Dim datauser As New MySqlCommand

        If Not (DBCon Is Nothing) Then DBCon.Close()

        DBCon.Open()

        datauser.Connection = DBCon

        datauser.CommandText = "SELECT * FROM secciones where ndepartamento = @ndepartamento"
        datauser.Parameters.AddWithValue("@ndepartamento", secciones.depsec.SelectedIndex)
        datauser.CommandType = CommandType.Text
        datauser.Connection = DBCon
        Dim adapter As New MySqlDataAdapter(datauser)
        Dim ds As New DataSet()
        Try
            adapter.Fill(ds)
            secciones.DataGrid3.DataSource = ds.Tables(0).DefaultView
        Catch
            Select Case idioma
                Case 0
                    MsgBox("Por favor primero inserte Departamentos y Secciones")
                Case 1
                    MsgBox("Please insert the first departments and sections")

            End Select
        End Try

        DBCon.Close()
    End Sub
    Sub ultid2()
        Dim rlogin As IDataReader
        Dim datauser As MySqlCommand
        Dim cuenta As Integer
        datauser = New MySqlCommand
        If Not (DBCon Is Nothing) Then DBCon.Close()

        DBCon.Open()
        datauser.Connection = DBCon
        datauser.CommandText = "SELECT * FROM departamentos"
        Try
            rlogin = datauser.ExecuteReader()

        Catch

            Exit Sub
        End Try

        While rlogin.Read()

            cuenta = Val(rlogin("id"))
        End While
        rlogin.Close()
        rlogin = Nothing

        departamentos.coddepartamento.Text = cuenta + 1
        DBCon.Close()
    End Sub
    Sub nuevodepartamento()

        If Not (DBCon Is Nothing) Then DBCon.Close()
        DBCon.Open()
        Dim datauser As MySqlCommand
        datauser = New MySqlCommand
        datauser.CommandText = "INSERT INTO departamentos (descripcion) values(@descripcion)"
        datauser.Parameters.AddWithValue("@descripcion", departamentos.descdepartamento.Text)
        datauser.CommandType = CommandType.Text
        datauser.Connection = DBCon
        datauser.ExecuteNonQuery()


        DBCon.Close()
        showgrid2()
        llenardepartamentos()
        ultid2()

    End Sub
    Sub nuevaseccion()
        If Not (DBCon Is Nothing) Then DBCon.Close()
        DBCon.Open()

        Dim datauser As MySqlCommand
        datauser = New MySqlCommand
        datauser.CommandText = "INSERT INTO secciones (ndepartamento, seccion) values(@ndepartamento,@seccion)"
        datauser.Parameters.AddWithValue("@ndepartamento", CStr(secciones.depsec.SelectedIndex))
        datauser.Parameters.AddWithValue("@seccion", secciones.descseccion.Text)
        datauser.CommandType = CommandType.Text
        datauser.Connection = DBCon
        datauser.ExecuteNonQuery()

        DBCon.Close()

    End Sub
    Sub guardardseccion()

        If Not (DBCon Is Nothing) Then DBCon.Close()
        DBCon.Open()

        Dim datauser As MySqlCommand

        datauser = New MySqlCommand

        datauser.CommandText = "update secciones set seccion= @seccion, ndepartamento= @ndepartamento Where ID = @id"
        datauser.Parameters.AddWithValue("@seccion", secciones.descseccionn.Text)
        datauser.Parameters.AddWithValue("@ndepartamento", CStr(secciones.depsecn.SelectedIndex))
        datauser.Parameters.AddWithValue("@id", secciones.codseccionn.Text)

        datauser.CommandType = CommandType.Text
        datauser.Connection = DBCon
        datauser.ExecuteNonQuery()

        DBCon.Close()
        secciones.guarsec.Enabled = False

    End Sub
    Sub guardardepartamento()

        If Not (DBCon Is Nothing) Then DBCon.Close()
        DBCon.Open()

        Dim datauser As MySqlCommand
        datauser = New MySqlCommand
        datauser.CommandText = "update departamentos set descripcion= @descripcion Where ID = @id"
        datauser.Parameters.AddWithValue("@descripcion", departamentos.descdepartamenton.Text)
        datauser.Parameters.AddWithValue("@id", departamentos.coddepartamenton.Text)

        datauser.CommandType = CommandType.Text
        datauser.Connection = DBCon
        datauser.ExecuteNonQuery()

        DBCon.Close()
        SHOWDATA2()

        showgrid2()
        departamentos.guardep.Enabled = False

    End Sub

End Class
