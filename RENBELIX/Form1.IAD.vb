Imports MySql.Data.MySqlClient
Imports System.Web
Imports System.Resources

Imports System.Data.OleDb
Imports System.Data.DataTable
Imports System.Management
Imports Microsoft.Win32
Imports System.IO
Imports System.IO.Ports

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub IAD_recibe_intrucciones()    '    rutina de recepcion de instruccion a traves de tabla BD internet resultante del envio desde el programa de control.
        If dbcon_ext IsNot Nothing Then
            dbcon_ext.Close()
        End If
        Try
            dbcon_ext.Open()
        Catch
            Exit Sub
        End Try
        ' Lectura de comando desde el programa de control
        Dim cmd3 As New MySqlCommand
        Dim rdr3 As IDataReader
        cmd3.Connection = (dbcon_ext)
        cmd3.CommandText = "select * from iadbdc946111b3 where ID = @id;"
        cmd3.Parameters.AddWithValue("@id", My.Settings.id_IAE)
        cmd3.CommandType = CommandType.Text
        Try ' abro fichero de asistencia del sql para inicializacion general.
            rdr3 = cmd3.ExecuteReader()
        Catch ' Si falla la lectura
            Try
                IAD_Actua()
            Catch
            End Try
            Exit Sub
        End Try
        While rdr3.Read()

            Try   ' lee comando de la tabla externa
                comando_IAD = rdr3("comando")
                mensaje_IAD = rdr3("mensaje")

                Try   ' lee fecha de fin de periodo de  validez.
                    fecha_fin_Asis = rdr3("Fecha_hasta_asistencia")
                    f_hasta_Asis.Text = rdr3("Fecha_hasta_asistencia")
                    My.Settings.fecha_hasta_Asistencia = fecha_fin_Asis

                Catch ex As Exception
                    f_hasta_Asis.Text = "Sin determinar"
                End Try


            Catch ex As Exception
                ' si hay error de lectura de comando forzamos al programa a leer el gemelo de la extena  local.
                Try
                    IAD_Actua()
                Catch
                End Try
                Exit Sub
            End Try

        End While
        rdr3.Close()

        ' comprobacion de lectura de comando repetida.
        If My.Settings.ult_com_iad = comando_IAD Then
            ' si el comando es el mismo que el ultimo admitido simplemete lo ignoramos
        Else ' si el comado es uno distinto pasa esto  :
            ' actualizamos tabla iadbdc946.. de la base de datos externa informando de la recepcion de instruccion.
            IAD_informa_comando_recibido()
        End If

        ' realizamos todas las acciones pertinentes.
        IAD_Actua()

        rdr3 = Nothing
        dbcon_ext.Close()
    End Sub
    ' actualizams la instruccion recibida a traves del sql.
    Public Sub IAD_informa_comando_recibido()

        If dbcon_ext IsNot Nothing Then
            dbcon_ext.Close()
        End If
        Try
            dbcon_ext.Open()
        Catch
            Exit Sub
        End Try

        Dim cmd9 As New MySqlCommand
        ' ejecutamos la actualizacion de la tabla remota .
        cmd9.Connection = dbcon_ext
        cmd9.CommandText = "update iadbdc946111b3 set ult_com_rec = @comando where id = @id;"  '   id_iae ID del valor guardado de la base de datos logina
        cmd9.Parameters.AddWithValue("@comando", comando_IAD)
        cmd9.Parameters.AddWithValue("@id", My.Settings.id_IAE)
        cmd9.CommandType = CommandType.Text
        cmd9.ExecuteNonQuery()

        dbcon_ext.Close()

    End Sub


    Public Sub IAD_Actua() ' Rutina de interpretacion y aplicacion de los comandos enviados por el programa de control.
        ' comandos: > 0 - Cancelacion de registro del producto.
        '           > 1 - Reseteo de configuracion del programa.

        If My.Settings.ult_version_autorizada = "" Then
            ultima_version_Autorizada.Text = "2.01J"
        Else
            ultima_version_Autorizada.Text = My.Settings.ult_version_autorizada
        End If

        Try ' si hay aciruallización reciente de la ultima fecha asistencia determinada, la recojo de los settings  1-1-2000
            If fecha_fin_Asis = CDate("01/01/2000") Then
                fecha_fin_Asis = My.Settings.fecha_hasta_Asistencia
            End If
        Catch
        End Try

        If f_hasta_Asis.Text <> "Sin determinar" Then
            If fecha_fin_Asis > Now.Date Then        '   LAS FECHAS A IMPLEMENTAR LIMITE DE FUNCIONAMIENTO.
                est_Asis.Text = "Activa"
                comen_asis.Text = "Su sistema esta Actualizado y Operativo."
                asis_si.Visible = True
                asis_cuidado.Visible = False
                asis_no.Visible = False
                asis_nose.Visible = False

                IAD_informa_ultima_version_permitida()

            Else    ' caducada o inactiva.
                est_Asis.Text = "Caducada / Inactiva"
                comen_asis.Text = "Su sistema No esta Actualizado y no tiene contratada la Asistencia Tecnica Online. Por favor no actualize su software."
                asis_si.Visible = False
                asis_cuidado.Visible = False
                asis_no.Visible = True
                asis_nose.Visible = False

                Limita_por_version(ultima_version_Autorizada.Text)

            End If
        Else
            Button11.Enabled = False
            asis_si.Visible = False
            asis_cuidado.Visible = False
            asis_no.Visible = False
            asis_nose.Visible = True
            Limita_por_version(ultima_version_Autorizada.Text)

        End If



        If comando_IAD = "--" Then          '  si hay un error de recepcion de comando se pone el ultimo comando almacenado a sustituir el "--"
            comando_IAD = My.Settings.ult_com_iad
        End If

        Select Case comando_IAD
            Case "0"  ' cancelacion de registro de producto.
                If My.Settings.registrado = "1" Then
                    My.Settings.n_serie = "0"
                    My.Settings.registrado = "0"
                    My.Settings.prueba = "1"
                    My.Settings.f_prueba = Now.Date
                    My.Settings.Save()
                End If

                Try
                Catch

                End Try

                Try

                Catch

                End Try

                MsgBox("I.A.D. detecto una anomalia en este producto." & vbNewLine & "Su licencia fue temporalmente suspendida.." & vbNewLine & "Solo dispone de unos dias hasta el BLOQUEO TOTAL del equipo.", MsgBoxStyle.Critical, "I.A.D.")
                My.Settings.ult_com_iad = comando_IAD
                My.Settings.Save()
            Case "1"  ' Reseteo de configuracion de programa.
                My.Settings.ult_com_iad = comando_IAD
                My.Settings.Save()

            Case "2" ' Codificador de pass

                PASS = ""
                Conexion()


        End Select


    End Sub


    Public Sub Limita_por_version(ult_version_Autorizada As String)
        Do Until ult_version_Autorizada <> ""
            ult_version_Autorizada = "2.01J"
        Loop
        Select Case ult_version_Autorizada

            Case "2.01K"


        End Select
    End Sub


    Public Sub IAD_informa_ultima_version_permitida()  ' 18-01-2016

        If dbcon_ext IsNot Nothing Then
            dbcon_ext.Close()
        End If
        Try
            dbcon_ext.Open()
        Catch
            Exit Sub
        End Try

        Dim cmd3 As New MySqlCommand
        Dim ultima_fecha_conocida As String
        cmd3.Connection = dbcon_ext
        ultima_fecha_conocida = Format(Now.Date, "yyyy/MM/dd")
        cmd3.CommandText = "update iadbdc946111b3 set ult_version_autorizada = @version where id = @id;"  '   id_iae ID del valor guardado de la base de datos logina
        cmd3.Parameters.AddWithValue("@version", versiondcpr)
        cmd3.Parameters.AddWithValue("@id", My.Settings.id_IAE)
        cmd3.CommandType = CommandType.Text
        cmd3.ExecuteNonQuery()
        My.Settings.ult_version_autorizada = versiondcpr
        ultima_version_Autorizada.Text = My.Settings.ult_version_autorizada
        My.Settings.Save()
        dbcon_ext.Close()
    End Sub

    Public Sub IAD_informa_ultima_conexion()  ' esta rutina envia el ultimo dato de conexion diario para poder ver el estado de las instalaciones.

        If dbcon_ext IsNot Nothing Then
            dbcon_ext.Close()
        End If
        Try
            dbcon_ext.Open()
        Catch
            Exit Sub
        End Try

        Dim cmd3 As New MySqlCommand
        Dim ultima_fecha_conocida As String
        cmd3.Connection = dbcon_ext
        ultima_fecha_conocida = Format(Now.Date, "yyyy/MM/dd")
        cmd3.CommandText = "update iadbdc946111b3 set f_ult_cone = @fecha, version = @version where id = @id;"
        cmd3.Parameters.AddWithValue("@fecha", ultima_fecha_conocida)
        cmd3.Parameters.AddWithValue("@version", versiondcpr)
        cmd3.Parameters.AddWithValue("@id", My.Settings.id_IAE)
        cmd3.CommandType = CommandType.Text
        cmd3.ExecuteNonQuery()

        dbcon_ext.Close()

    End Sub

    Public Sub existo_en_IAD()

        If dbcon_ext IsNot Nothing Then
            dbcon_ext.Close()
        End If
        Try
            dbcon_ext.Open()
        Catch
            Exit Sub
        End Try

        Dim cmd3 As New MySqlCommand
        Dim rdr3 As IDataReader
        cmd3.Connection = (dbcon_ext)

        cmd3.CommandText = "select * from iadbdc946111b3 where (n_maquina = @n_maquina) and ( n_serie = @n_serie) and ( empresa = @empresa)"
        cmd3.Parameters.AddWithValue("@n_maquina", My.Settings.maquina)
        cmd3.Parameters.AddWithValue("@n_serie", My.Settings.n_serie)
        cmd3.Parameters.AddWithValue("@empresa", My.Settings.empresa)
        cmd3.CommandType = CommandType.Text
        Try ' abro fichero de asistencia del sql para inicializacion general.
            rdr3 = cmd3.ExecuteReader()
        Catch
            Exit Sub
        End Try

        While rdr3.Read()
            Try   ' si encuentro el id lo guardo para futuras referencias.
                My.Settings.id_IAE = rdr3("id")
                My.Settings.Save()
            Catch
            End Try
        End While
        rdr3.Close()
        rdr3 = Nothing
        dbcon_ext.Close()
        If My.Settings.id_IAE = "" Then
            insertar_ID_en_IAD()
        Else
            la_ID_IAD.Text = My.Settings.id_IAE ' 2013/6/1
        End If

    End Sub


    Public Sub insertar_ID_en_IAD()  ' 2013/6/1 sustituir por etiqueta de registro permanente sustitiyo a la escritura en el registro.

        If dbcon_ext IsNot Nothing Then
            dbcon_ext.Close()
        End If
        Try
            dbcon_ext.Open()
        Catch
            Exit Sub
        End Try
        Dim cmd4 As New MySqlCommand
        cmd4.Connection = dbcon_ext
        Dim ultima_fecha_conocida As String
        ultima_fecha_conocida = Format(Now.Date, "yyyy/MM/dd")
        Dim fecha_minima As Date = CDate("01/01/2009")

        Try
            If My.Settings.fecha_hasta_Asistencia = "" Then
                My.Settings.fecha_hasta_Asistencia = fecha_minima
            End If
        Catch
        End Try

        Try
            If CDate(My.Settings.fecha_hasta_Asistencia) < fecha_minima Then
                ' si la fecha hasta asistencia es anterior al 2009/1/1
                ' la definimos con la fecha de hoy.
                My.Settings.fecha_hasta_Asistencia = ultima_fecha_conocida
            End If
        Catch ex As Exception
        End Try
        Dim fecha_hasta_Asistencia As String = Format(My.Settings.fecha_hasta_Asistencia, "yyyy/MM/dd")
        fecha_hasta_Asistencia = Replace(fecha_hasta_Asistencia, "/", "-")
        cmd4.CommandText = "INSERT INTO iadbdc946111b3 (version,Software,n_maquina,n_serie,empresa,f_1_conec,fecha_hasta_Asistencia,ult_version_autorizada,f_ult_cone) values(@version,'RENBELIX',@n_maquina,@n_serie,@empresa,@f_1_conec,@fecha_hasta_Asistencia,@ult_version_autorizada,@f_ult_cone)"
        cmd4.Parameters.AddWithValue("@version", versiondcpr)
        cmd4.Parameters.AddWithValue("@n_maquina", My.Settings.maquina)
        cmd4.Parameters.AddWithValue("@n_serie", My.Settings.n_serie)
        cmd4.Parameters.AddWithValue("@empresa", My.Settings.empresa)
        cmd4.Parameters.AddWithValue("@f_1_conec", ultima_fecha_conocida)
        cmd4.Parameters.AddWithValue("@fecha_hasta_Asistencia", fecha_hasta_Asistencia)
        cmd4.Parameters.AddWithValue("@ult_version_autorizada", My.Settings.ult_version_autorizada)
        cmd4.Parameters.AddWithValue("@f_ult_cone", ultima_fecha_conocida)
        cmd4.CommandType = CommandType.Text
        cmd4.ExecuteNonQuery()
        dbcon_ext.Close()
        existo_en_IAD()

    End Sub

    Public Sub revisar_Actualizacion()

        If dbcon_ext IsNot Nothing Then
            dbcon_ext.Close()
        End If
        Try
            dbcon_ext.Open()
        Catch
            Exit Sub
        End Try

        Dim fecha As Date
        Dim mejoras As String = ""
        Dim version As String = ""
        Dim software As String = ""
        ' seleccion del comando en cuestion.
        Dim cmd4 As New MySqlCommand
        Dim rdr4 As IDataReader
        cmd4.Connection = (dbcon_ext)
        cmd4.CommandText = "select * from versiones_software where ID = '8';"
        cmd4.CommandType = CommandType.Text
        Try
            rdr4 = cmd4.ExecuteReader()
        Catch
            Exit Sub
        End Try

        While rdr4.Read()

            Try
                software = rdr4("software")
                version = rdr4("version")
                mejoras = rdr4("mejoras")
                fecha = rdr4("fecha")
            Catch ex As Exception
                Exit Sub
            End Try

        End While
        rdr4.Close()
        Dim Vmia As String
        Vmia = Replace(versiondcpr, ".", "")
        Dim vmiai As String
        vmiai = Replace(version, ".", "")
        If CInt(Vmia) < CInt(vmiai) Then
            P_Act.Visible = True
            Actualizacion.soft.Text = software
            Actualizacion.ver.Text = version
            Actualizacion.mej.Text = mejoras
            Actualizacion.fech.Text = fecha
        Else
            P_Act.Visible = False
        End If

        IAD_Actua()
        rdr4 = Nothing

        dbcon_ext.Close()
    End Sub


    Private Function start_Up(ByVal bCrear As Boolean) As String
        Dim bprimerUso As Boolean = True
        Dim sMsg As String
        Dim sSubKey As String
        Dim sName As String
        sName = Application.ProductName.ToString() ' Nombre del progama para la key de windows.
        sSubKey = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"


        sMsg = ""
        Try

            '   Crea una nueva clave o abre una clave existente.

            Dim Regq As RegistryKey
            Regq = Registry.LocalMachine.CreateSubKey(sSubKey, RegistryKeyPermissionCheck.ReadWriteSubTree)

            Dim clave As RegistryKey
            '   Abre la clave en modo de escritura.
            clave = Regq
            clave.OpenSubKey(sSubKey, True)

            If bCrear = False Then
                If clave.GetValue(sName, "").ToString() <> "" Then
                    clave.DeleteValue(sName)
                    sMsg = "Ok .. clave eliminada"
                Else
                    sMsg = "No se eliminó , por que el programa no iniciaba con windows"
                End If
            ElseIf bCrear = bprimerUso Then
                clave.SetValue(sName, Application.ExecutablePath.ToString())
                sMsg = "Ok .. clave añadida"
                Return sMsg

            End If

            clave = Nothing


        Catch ex As Exception
            sMsg = ex.Message.ToString()

        End Try

        Return sMsg

    End Function

    Public Sub UPDATE_CONFIGURACION(YT As String, zt As Integer)
        Dim KmdCon As New MySqlCommand

        If DBCon IsNot Nothing Then
            DBCon.Close()
        End If

        DBCon.Open()
        KmdCon.Connection = DBCon

        KmdCon.CommandText = "update CONFIGURACION set valor = @valor Where ID = @id"
        KmdCon.Parameters.AddWithValue("@valor", YT)
        KmdCon.Parameters.AddWithValue("@id", CStr(zt))
        KmdCon.CommandType = CommandType.Text
        KmdCon.ExecuteNonQuery()
        DBCon.Close()

    End Sub

    Private Sub comprobaridioma()
        Dim ficherodeidioma As FileStream
        Dim ficherodeidioma2 As StreamReader
        Dim idiomei As String

        Try

            idiomei = "c:\infoRENBELIX\idiomaRENBELIX.dp"
            ficherodeidioma = File.Open(idiomei, FileMode.OpenOrCreate, FileAccess.Read)
            ficherodeidioma2 = New StreamReader(ficherodeidioma)
            idioma = ficherodeidioma2.ReadLine()
            ficherodeidioma2.Close()
            Select Case idioma
                Case 0
                    EspañolToolStripMenuItem.CheckState = CheckState.Checked
                    InglesToolStripMenuItem.CheckState = CheckState.Unchecked
                    idioma0()
                Case 1
                    EspañolToolStripMenuItem.CheckState = CheckState.Unchecked
                    InglesToolStripMenuItem.CheckState = CheckState.Checked
                    idioma1()
            End Select

        Catch
        End Try


    End Sub

    Private Sub ObtenerSerie()

        Dim searcher As New ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")
        Dim info As discoduro
        For Each queryObj As ManagementObject In searcher.Get()
            info = New discoduro
            info.Tipo = queryObj("InterfaceType").ToString
            info.Modelo = queryObj("Model").ToString
            modelo_disco = info.Modelo


            If info.Modelo <> "" Then

                Exit For
            End If
        Next

        PasaANumerosH(modelo_disco)
    End Sub

    Private Sub comprobar_registro()
        regi = My.Settings.registrado

    End Sub
    Private Sub comprobar_prueba()
        regipru = My.Settings.prueba
        regipru2 = My.Settings.f_prueba

    End Sub

    Public Sub updatehorario(ByVal id As Integer)

        Dim LL, ML, XL, JL, VL, SL, DL As Integer
        Dim H As listhorarios = listhorarios

        LL = 0
        ML = 0
        XL = 0
        JL = 0
        VL = 0
        SL = 0
        DL = 0


        If H.labo_0.Checked Then LL = 1

        If H.labo_1.Checked Then ML = 1

        If H.labo_2.Checked Then XL = 1

        If H.labo_3.Checked Then JL = 1

        If H.labo_4.Checked Then VL = 1

        If H.labo_5.Checked Then SL = 1

        If H.labo_6.Checked Then DL = 1

        Dim cmd4 As New MySqlCommand                     ' inicio de lectura.
        cmd4.CommandText = "update horarios set lhe1= @lhe1, lhs1 = @lhs1, lhe2 = @lhe2, lhs2 = @lhs2, ll = @ll,mhe1= @mhe1, mhs1 = @mhs1, mhe2 = @mhe2, mhs2 = @mhs2, ml = @ml, xhe1= @xhe1, xhs1 = @xhs1, xhe2 = @xhe2, xhs2 = @xhs2, xl = @xl, jhe1= @jhe1, jhs1 = @jhs1, jhe2 = @jhe2, jhs2 = @jhs2, jl = @jl, vhe1= @vhe1, vhs1 = @vhs1, vhe2 = @vhe2, vhs2 = @vhs2, vl = @vl, she1= @she1, shs1 = @shs1, she2 = @she2, shs2 = @shs2, sl = @sl ,dhe1= @dhe1, dhs1 = @dhs1, dhe2 = @dhe2, dhs2 = @dhs2, dl = @dl Where ID = @id"
        cmd4.Parameters.AddWithValue("@lhe1", H.hentr1_0.Text)
        cmd4.Parameters.AddWithValue("@lhs1", H.hsal1_0.Text)
        cmd4.Parameters.AddWithValue("@lhe2", H.hentr2_0.Text)
        cmd4.Parameters.AddWithValue("@lhs2", H.hsal2_0.Text)
        cmd4.Parameters.AddWithValue("@ll", CStr(LL))
        cmd4.Parameters.AddWithValue("@mhe1", H.hentr1_1.Text)
        cmd4.Parameters.AddWithValue("@mhs1", H.hsal1_1.Text)
        cmd4.Parameters.AddWithValue("@mhe2", H.hentr2_1.Text)
        cmd4.Parameters.AddWithValue("@mhs2", H.hsal2_1.Text)
        cmd4.Parameters.AddWithValue("@ml", CStr(ML))
        cmd4.Parameters.AddWithValue("@xhe1", H.hentr1_2.Text)
        cmd4.Parameters.AddWithValue("@xhs1", H.hsal1_2.Text)
        cmd4.Parameters.AddWithValue("@xhe2", H.hentr2_2.Text)
        cmd4.Parameters.AddWithValue("@xhs2", H.hsal2_2.Text)
        cmd4.Parameters.AddWithValue("@xl", CStr(XL))
        cmd4.Parameters.AddWithValue("@jhe1", H.hentr1_3.Text)
        cmd4.Parameters.AddWithValue("@jhs1", H.hsal1_3.Text)
        cmd4.Parameters.AddWithValue("@jhe2", H.hentr2_3.Text)
        cmd4.Parameters.AddWithValue("@jhs2", H.hsal2_3.Text)
        cmd4.Parameters.AddWithValue("@jl", CStr(JL))
        cmd4.Parameters.AddWithValue("@vhe1", H.hentr1_4.Text)
        cmd4.Parameters.AddWithValue("@vhs1", H.hsal1_4.Text)
        cmd4.Parameters.AddWithValue("@vhe2", H.hentr2_4.Text)
        cmd4.Parameters.AddWithValue("@vhs2", H.hsal2_4.Text)
        cmd4.Parameters.AddWithValue("@vl", CStr(VL))
        cmd4.Parameters.AddWithValue("@she1", H.hentr1_5.Text)
        cmd4.Parameters.AddWithValue("@shs1", H.hsal1_5.Text)
        cmd4.Parameters.AddWithValue("@she2", H.hentr2_5.Text)
        cmd4.Parameters.AddWithValue("@shs2", H.hsal2_5.Text)
        cmd4.Parameters.AddWithValue("@sl", CStr(SL))
        cmd4.Parameters.AddWithValue("@dhe1", H.hentr1_6.Text)
        cmd4.Parameters.AddWithValue("@dhs1", H.hsal1_6.Text)
        cmd4.Parameters.AddWithValue("@dhe2", H.hentr2_6.Text)
        cmd4.Parameters.AddWithValue("@dhs2", H.hsal2_6.Text)
        cmd4.Parameters.AddWithValue("@dl", CStr(DL))
        cmd4.Parameters.AddWithValue("@id", CStr(id))
        cmd4.CommandType = CommandType.Text
        cmd4.Connection = DBCon
        DBCon.Close()
        DBCon.Open()
        cmd4.ExecuteNonQuery()
        H = Nothing

    End Sub

    Private Sub Conexion_externa()

        Try
            constr_Ext = "server=control.example;uid=usuario_ext;password=PASSWORD_PLACEHOLDER;database=base_interna"       ' base de datos interna..
            dbcon_ext = New MySqlConnection(constr_Ext)
            dbcon_ext.Close()
            dbcon_ext.Open()

        Catch
        End Try

    End Sub

End Class
