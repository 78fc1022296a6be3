' Startup sequence for the main form. It creates the folders under c:\infoRENBELIX and keeps each
' setting in step with its own encrypted one-line .dp file: an existing file overwrites
' My.Settings, and a missing file is written from the current setting. It then fills the screen
' and runs the registration and trial checks, which can open the registro or inicio dialogs
' modally or jump straight to no_mas. From no_mas it connects to the local and remote databases,
' upgrades the schema one version per pass, restores check boxes from settings, contacts the IAD
' routines and starts the timers. It relies on shared values such as regi, regipru, idioma, tvalor
' and MREG, which the called routines set before this method reads them.
Imports System.Data
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports MySql.Data.Types
Imports System.Drawing.Color
Imports NBioBSPCOMLib
Imports System.Globalization.CultureInfo
Imports System.Security
Imports System.Security.Cryptography
Imports System


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Creo directorios nuevos o los salto:

        Try
            ' The parent folder has to be created before its two subfolders below, because MkDir
            ' creates only one level. An exception is swallowed so that a folder left from an
            ' earlier run does not stop the load.
            MkDir("c:\infoRENBELIX") 'creo la carpeta para la actualizaciones

        Catch ex As Exception 'de ser error es que ya existe

        End Try
        Try

            MkDir("c:\infoRENBELIX\actualizaciones") 'creo la carpeta para la actualizaciones

        Catch ex As Exception 'de ser error es que ya existe

        End Try
        Try

            MkDir("c:\infoRENBELIX\configuracion")

        Catch ex As Exception 'de ser error es que ya existe

        End Try

        'Finalizo el Nitgen
        NSDK_Fin()

        'Tenemos que cargar los valores en las variables y de serial en settings:

        'obtetenemos las c clave
        Dim desencriptar As New encriptador
        ' Every block below follows the same pattern. If the file exists, its first line is
        ' decrypted into the matching setting. If it does not exist, the setting is encrypted and
        ' written out, so the first run seeds the file from the setting's default and later runs
        ' take the file's value.
        Dim file As String = "c:\infoRENBELIX\configuracion\pass.dp"
        If System.IO.File.Exists(file) = True Then
            ' OpenOrCreate with Read access never creates the file here, because this branch runs
            ' only after File.Exists returned True.
            Dim fs As System.IO.FileStream = System.IO.File.Open(file, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            Dim datos As New System.IO.StreamReader(fs)
            Dim valor As String
            ' Only the first line is read, so a value is kept whole only if its encrypted text has
            ' no line break.
            valor = datos.ReadLine()
            datos.Close()
            My.Settings.password = desencriptar.DesEncriptarCadena(valor)
        Else
            ' A new file gets the encrypted value with Write rather than WriteLine, so it holds
            ' one line with no newline, which ReadLine returns whole on the next start.
            Dim valor As String = desencriptar.EncriptarCadena(My.Settings.password)
            Dim fs As New System.IO.FileStream(file, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim escritura As New System.IO.StreamWriter(fs)
            escritura.Write(valor)
            escritura.Close()
        End If

        ' Same read-or-seed pattern as the password block. Only the file name and the setting
        ' change.
        file = "c:\infoRENBELIX\configuracion\server.dp"
        If System.IO.File.Exists(file) = True Then
            Dim fs As System.IO.FileStream = System.IO.File.Open(file, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            Dim datos As New System.IO.StreamReader(fs)
            Dim valor As String
            valor = datos.ReadLine()
            datos.Close()
            My.Settings.servidor = desencriptar.DesEncriptarCadena(valor)
        Else
            Dim valor As String = desencriptar.EncriptarCadena(My.Settings.servidor)
            Dim fs As New System.IO.FileStream(file, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim escritura As New System.IO.StreamWriter(fs)
            escritura.Write(valor)
            escritura.Close()
        End If

        file = "c:\infoRENBELIX\configuracion\rut_h.dp"
        If System.IO.File.Exists(file) = True Then
            Dim fs As System.IO.FileStream = System.IO.File.Open(file, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            Dim datos As New System.IO.StreamReader(fs)
            Dim valor As String
            valor = datos.ReadLine()
            datos.Close()
            My.Settings.rut_huellas = desencriptar.DesEncriptarCadena(valor)
        Else
            Dim valor As String = desencriptar.EncriptarCadena(My.Settings.rut_huellas)
            Dim fs As New System.IO.FileStream(file, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim escritura As New System.IO.StreamWriter(fs)
            escritura.Write(valor)
            escritura.Close()
        End If

        file = "c:\infoRENBELIX\configuracion\c_a.dp"
        If System.IO.File.Exists(file) = True Then
            Dim fs As System.IO.FileStream = System.IO.File.Open(file, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            Dim datos As New System.IO.StreamReader(fs)
            Dim valor As String
            valor = datos.ReadLine()
            datos.Close()
            My.Settings.cod_Admin = desencriptar.DesEncriptarCadena(valor)
        Else
            Dim valor As String = desencriptar.EncriptarCadena(My.Settings.cod_Admin)
            Dim fs As New System.IO.FileStream(file, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim escritura As New System.IO.StreamWriter(fs)
            escritura.Write(valor)
            escritura.Close()
        End If

        file = "c:\infoRENBELIX\configuracion\c_u.dp"
        If System.IO.File.Exists(file) = True Then
            Dim fs As System.IO.FileStream = System.IO.File.Open(file, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            Dim datos As New System.IO.StreamReader(fs)
            Dim valor As String
            valor = datos.ReadLine()
            datos.Close()
            My.Settings.cod_usu = desencriptar.DesEncriptarCadena(valor)
        Else
            Dim valor As String = desencriptar.EncriptarCadena(My.Settings.cod_usu)
            Dim fs As New System.IO.FileStream(file, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim escritura As New System.IO.StreamWriter(fs)
            escritura.Write(valor)
            escritura.Close()
        End If

        file = "c:\infoRENBELIX\configuracion\des_cas.dp"
        If System.IO.File.Exists(file) = True Then
            Dim fs As System.IO.FileStream = System.IO.File.Open(file, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            Dim datos As New System.IO.StreamReader(fs)
            Dim valor As String
            valor = datos.ReadLine()
            datos.Close()
            My.Settings.desa_ctrl_alt_sup = desencriptar.DesEncriptarCadena(valor)
        Else
            Dim valor As String = desencriptar.EncriptarCadena(My.Settings.desa_ctrl_alt_sup)
            Dim fs As New System.IO.FileStream(file, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim escritura As New System.IO.StreamWriter(fs)
            escritura.Write(valor)
            escritura.Close()
        End If

        file = "c:\infoRENBELIX\configuracion\ema.dp"
        If System.IO.File.Exists(file) = True Then
            Dim fs As System.IO.FileStream = System.IO.File.Open(file, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            Dim datos As New System.IO.StreamReader(fs)
            Dim valor As String
            valor = datos.ReadLine()
            datos.Close()
            My.Settings.email = desencriptar.DesEncriptarCadena(valor)
        Else
            Dim valor As String = desencriptar.EncriptarCadena(My.Settings.email)
            Dim fs As New System.IO.FileStream(file, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim escritura As New System.IO.StreamWriter(fs)
            escritura.Write(valor)
            escritura.Close()
        End If

        file = "c:\infoRENBELIX\configuracion\emp.dp"
        If System.IO.File.Exists(file) = True Then
            Dim fs As System.IO.FileStream = System.IO.File.Open(file, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            Dim datos As New System.IO.StreamReader(fs)
            Dim valor As String
            valor = datos.ReadLine()
            datos.Close()
            My.Settings.empresa = desencriptar.DesEncriptarCadena(valor)
        Else
            Dim valor As String = desencriptar.EncriptarCadena(My.Settings.empresa)
            Dim fs As New System.IO.FileStream(file, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim escritura As New System.IO.StreamWriter(fs)
            escritura.Write(valor)
            escritura.Close()
        End If


        file = "c:\infoRENBELIX\configuracion\f_p.dp"
        If System.IO.File.Exists(file) = True Then
            Dim fs As System.IO.FileStream = System.IO.File.Open(file, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            Dim datos As New System.IO.StreamReader(fs)
            Dim valor As String
            valor = datos.ReadLine()
            datos.Close()
            ' The date is stored as text. CStr when writing and CDate when reading both use the
            ' current culture's date format, so the round trip holds only while that format stays
            ' the same between runs.
            My.Settings.f_prueba = CDate(desencriptar.DesEncriptarCadena(valor))
        Else
            ' Example: a date written as day/month text under one regional format may fail CDate
            ' or read as a different date under a month/day format.
            Dim valor As String = desencriptar.EncriptarCadena(CStr(My.Settings.f_prueba))
            Dim fs As New System.IO.FileStream(file, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim escritura As New System.IO.StreamWriter(fs)
            escritura.Write(valor)
            escritura.Close()
        End If


        file = "c:\infoRENBELIX\configuracion\h2.dp"
        If System.IO.File.Exists(file) = True Then
            Dim fs As System.IO.FileStream = System.IO.File.Open(file, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            Dim datos As New System.IO.StreamReader(fs)
            Dim valor As String
            valor = datos.ReadLine()
            datos.Close()
            My.Settings.Hamster2 = desencriptar.DesEncriptarCadena(valor)
        Else
            Dim valor As String = desencriptar.EncriptarCadena(My.Settings.Hamster2)
            Dim fs As New System.IO.FileStream(file, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim escritura As New System.IO.StreamWriter(fs)
            escritura.Write(valor)
            escritura.Close()
        End If

        file = "c:\infoRENBELIX\configuracion\iden.dp"
        If System.IO.File.Exists(file) = True Then
            Dim fs As System.IO.FileStream = System.IO.File.Open(file, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            Dim datos As New System.IO.StreamReader(fs)
            Dim valor As String
            valor = datos.ReadLine()
            datos.Close()
            My.Settings.identificaciones = desencriptar.DesEncriptarCadena(valor)
        Else
            Dim valor As String = desencriptar.EncriptarCadena(My.Settings.identificaciones)
            Dim fs As New System.IO.FileStream(file, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim escritura As New System.IO.StreamWriter(fs)
            escritura.Write(valor)
            escritura.Close()
        End If

        file = "c:\infoRENBELIX\configuracion\maq.dp"
        If System.IO.File.Exists(file) = True Then
            Dim fs As System.IO.FileStream = System.IO.File.Open(file, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            Dim datos As New System.IO.StreamReader(fs)
            Dim valor As String
            valor = datos.ReadLine()
            datos.Close()
            My.Settings.maquina = desencriptar.DesEncriptarCadena(valor)
        Else
            Dim valor As String = desencriptar.EncriptarCadena(My.Settings.maquina)
            Dim fs As New System.IO.FileStream(file, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim escritura As New System.IO.StreamWriter(fs)
            escritura.Write(valor)
            escritura.Close()
        End If

        file = "c:\infoRENBELIX\configuracion\n_s.dp"
        If System.IO.File.Exists(file) = True Then
            Dim fs As System.IO.FileStream = System.IO.File.Open(file, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            Dim datos As New System.IO.StreamReader(fs)
            Dim valor As String
            valor = datos.ReadLine()
            datos.Close()
            My.Settings.n_serie = desencriptar.DesEncriptarCadena(valor)
        Else
            Dim valor As String = desencriptar.EncriptarCadena(My.Settings.n_serie)
            Dim fs As New System.IO.FileStream(file, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim escritura As New System.IO.StreamWriter(fs)
            escritura.Write(valor)
            escritura.Close()
        End If

        file = "c:\infoRENBELIX\configuracion\pru.dp"
        If System.IO.File.Exists(file) = True Then
            Dim fs As System.IO.FileStream = System.IO.File.Open(file, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            Dim datos As New System.IO.StreamReader(fs)
            Dim valor As String
            valor = datos.ReadLine()
            datos.Close()
            My.Settings.prueba = desencriptar.DesEncriptarCadena(valor)
        Else
            Dim valor As String = desencriptar.EncriptarCadena(My.Settings.prueba)
            Dim fs As New System.IO.FileStream(file, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim escritura As New System.IO.StreamWriter(fs)
            escritura.Write(valor)
            escritura.Close()
        End If

        file = "c:\infoRENBELIX\configuracion\reg.dp"
        If System.IO.File.Exists(file) = True Then
            Dim fs As System.IO.FileStream = System.IO.File.Open(file, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            Dim datos As New System.IO.StreamReader(fs)
            Dim valor As String
            valor = datos.ReadLine()
            datos.Close()
            My.Settings.registrado = desencriptar.DesEncriptarCadena(valor)
        Else
            Dim valor As String = desencriptar.EncriptarCadena(My.Settings.registrado)
            Dim fs As New System.IO.FileStream(file, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim escritura As New System.IO.StreamWriter(fs)
            escritura.Write(valor)
            escritura.Close()
        End If

        file = "c:\infoRENBELIX\configuracion\ser.dp"
        If System.IO.File.Exists(file) = True Then
            Dim fs As System.IO.FileStream = System.IO.File.Open(file, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
            Dim datos As New System.IO.StreamReader(fs)
            Dim valor As String
            valor = datos.ReadLine()
            datos.Close()
            My.Settings.servicio = desencriptar.DesEncriptarCadena(valor)
        Else
            Dim valor As String = desencriptar.EncriptarCadena(My.Settings.servicio)
            Dim fs As New System.IO.FileStream(file, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
            Dim escritura As New System.IO.StreamWriter(fs)
            escritura.Write(valor)
            escritura.Close()
        End If


        ' Runs after all settings have been loaded from their files, so anything it reads from
        ' My.Settings already holds the file values.
        ObtenerSerie()
        'INICIA PROGRAMA

        versiondcpr = "1.15.05"
        ' The database version string keeps its trailing letter. Only Val of it is used in the
        ' upgrade comparison below, and Val("1.18b") is 1.18 because Val stops at the first
        ' character that is not numeric.
        versionbd = "1.18b"
        ver.Text = versiondcpr
        inicio.version.Text = ver.Text
        acercade.version.Text = ver.Text
        acercade.versiondb.Text = versionbd
        server.Text = My.Settings.servidor
        serv = My.Settings.servidor
        ruta_huellas.Text = My.Settings.rut_huellas
        password.Text = My.Settings.password
        PASS = My.Settings.password
        pass_Ad.Text = My.Settings.cod_Admin
        pass_usu.Text = My.Settings.cod_usu

        ' When identifications are on ("1"), an empty admin code leaves the menu usable and shows
        ' the setup group boxes. A non-empty admin code disables the menu bar here. When
        ' identifications are off, the menu is enabled and GroupBox3 is hidden.
        If My.Settings.identificaciones = "1" Then
            configuracion.CheckBox1.Checked = True
            If pass_Ad.Text = "" Then
                GroupBox3.Visible = True
                MenuStrip1.Enabled = True
                GroupBox6.Visible = True
            Else
                MenuStrip1.Enabled = False
            End If
        Else
            configuracion.CheckBox1.Checked = False
            MenuStrip1.Enabled = True
            GroupBox3.Visible = False
        End If

        'REALIZA COMPROBACION DEL REGISTRO Y LA PRUEBA Y EL IDIOMA
        comprobar_registro()
        comprobar_prueba()
        comprobaridioma()
        ' Routing after the checks: regi "1" falls through to otro; regi not "1" with regipru "1"
        ' jumps to no_mas, skipping all licence checks; any other case also reaches otro, which is
        ' the next line anyway.
        If regi = "1" Then
        ElseIf regipru = "1" Then 'no hizo la prueba
            GoTo no_mas
        ElseIf regipru <> "1" Then
            GoTo otro
        End If
otro:

        ' An exception while setting the company labels is swallowed so that the rest of the
        ' startup still runs.
        Try
            registro.registradoa.Text = My.Settings.empresa
            inicio.REGISTRADOA.Text = My.Settings.empresa

        Catch EX As Exception
            'nada para que no salgan errores
        End Try

        registro.anmaquina.Text = My.Settings.maquina
        inicio.nmaquina.Text = My.Settings.maquina

        ' The machine name stored in settings is compared with the one on the registro form. A
        ' mismatch opens registro modally, and Form1 is hidden only after that dialog closes.
        If registro.anmaquina.Text <> registro.nmaquina.Text Then 'solo en caso que alla cambado el disco duro el nserie metido no sera el mimso que la funcion de maquina
            registro.ShowDialog()
            Me.Hide()
        End If

        ' Any regipru of "1" that got past the first test, for example together with regi "1",
        ' leaves here before the volume serial check.
        If regipru = "1" Then 'estara en modo prueba pero al no poder acceder a internet no hizo la prueba
            GoTo no_mas
        End If


        'obtener serie(entrada de vb.net)
        VolumeSerialNumber()

        ' MREG is read only after VolumeSerialNumber has run, so both forms show the value from
        ' that call rather than the stored maquina setting.
        registro.anmaquina.Text = MREG
        inicio.nmaquina.Text = MREG


        If registro.anmaquina.Text <> registro.nmaquina.Text Then
            registro.ShowDialog()
            Me.Hide()
        End If

        ' Checked again after the registro dialog above may have been shown.
        If regipru = "1" Then
            GoTo no_mas
        End If

        Try
            registro.nserie.Text = My.Settings.n_serie
            inicio.nserie.Text = My.Settings.n_serie
            acercade.nserie.Text = My.Settings.n_serie

            ' The stored serial number must equal the text in registro.Label9, or registration is
            ' asked for again. Any exception in this block is swallowed, so a failure here does
            ' not stop the startup.
            If My.Settings.n_serie <> registro.Label9.Text Then
                registro.ShowDialog()
                Me.Hide()
            End If
        Catch EX As Exception

        End Try


        ' An unregistered copy gets the registro dialog. A registered one gets the inicio dialog,
        ' with its timer started beforehand, and the register menu item is disabled.
        If regi <> "1" Then
            registro.ShowDialog()
        Else

            inicio.Timer1.Enabled = True
            inicio.ShowDialog()
            RegistrarDCPRetailToolStripMenuItem.Enabled = False

        End If


' Every path through the registration checks ends here, whether by jump or by falling through, so
' the database work below runs in all cases.
no_mas:

        NSDK_Ini() 'inicio el Nitgen

        ' The connection string has to be loaded before either Conexion call, because those calls
        ' open the connections built from it.
        cmdLoadDB_Click() 'carga cadena SQLnecesaria para la conexion
        Conexion() 'Conexion a la BASE de datos local
        Conexion_externa() 'COnexion a la BASE de datos remota

        'aqui cargo los valores del dedo----------------------------------------
        recuperar_configuracion(4)
        ' Configuration row 4 holds the schema version already applied. It is compared numerically
        ' with versionbd, so for example "1.15" (1.15) is below "1.18b" (1.18) and starts the
        ' upgrade.
        bdnec = tvalor


        'para actualiar la bd
        If Val(bdnec) < Val(versionbd) Then 'no se cumple tiene que actualizar:

            Select Case idioma
                Case 0 'español
                Case 1 'ingles
            End Select

2:          pbd.BackColor = Red
            ' The upgrade runs as a loop through label 2. Each case applies one version's changes,
            ' sets bdnec to the next version and jumps back. For example, "1.15" runs the 1.15,
            ' 1.16 and 1.17 steps in turn, then falls through to label 3.
            Select Case bdnec 'version nueva
                ' A stored version of "0" skips every schema change and goes straight to the final
                ' status display.
                Case "0"
                    GoTo 3
                Case "1.12"

                    ' The column is added as nullable with a NULL default, so rows already in
                    ' incidencias stay valid.
                    Dim sSql As String = "ALTER TABLE `RENBELIX`.`incidencias` ADD COLUMN `nombre_incidencia` varchar(40) NULL DEFAULT NULL;"
                    Dim comando As New MySqlCommand
                    comando.CommandText = sSql
                    comando.CommandType = CommandType.Text
                    comando.Connection = DBCon

                    DBCon.Open()
                    Dim result As Integer
                    result = comando.ExecuteNonQuery()
                    ' Each step stores the version it reached in configuration row 4 and goes on
                    ' with the next step, so a step that fails is retried at the next start.
                    bdnec = "1.13"
                    UPDATE_CONFIGURACION(bdnec, 4)
                    GoTo 2

                Case "1.13"

                    Dim sSql As String = "ALTER TABLE `RENBELIX`.`CONFIsoftware` ADD COLUMN `nombre_proceso` varchar(40) NULL DEFAULT NULL;"
                    Dim comando As New MySqlCommand
                    comando.CommandText = sSql
                    comando.CommandType = CommandType.Text
                    comando.Connection = DBCon


                    DBCon.Open()
                    Dim result As Integer
                    result = comando.ExecuteNonQuery()

                    ' The second ALTER reuses the connection opened just above without reopening
                    ' it.
                    sSql = "ALTER TABLE `RENBELIX`.`CONFIsoftware` ADD COLUMN `min_max` varchar(140) NULL DEFAULT NULL;"
                    comando = New MySqlCommand
                    comando.CommandText = sSql
                    comando.CommandType = CommandType.Text
                    comando.Connection = DBCon

                    result = comando.ExecuteNonQuery()


                    bdnec = "1.14"
                    UPDATE_CONFIGURACION(bdnec, 4)
                    GoTo 2


                Case "1.14"

                    Dim sSql As String = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `Administrador` varchar(30);"
                    Dim comando As New MySqlCommand
                    comando.CommandText = sSql
                    comando.CommandType = CommandType.Text
                    comando.Connection = DBCon

                    DBCon.Open()
                    Dim result As Integer
                    result = comando.ExecuteNonQuery()

                    bdnec = "1.15"
                    UPDATE_CONFIGURACION(bdnec, 4)
                    GoTo 2


                Case "1.15"
                    Dim sSql As String = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `min_max` varchar(8) Not NULL;"
                    Dim comando As New MySqlCommand
                    comando.CommandText = sSql
                    comando.CommandType = CommandType.Text
                    comando.Connection = DBCon

                    DBCon.Open()
                    Dim result As Integer
                    result = comando.ExecuteNonQuery()


                    bdnec = "1.16"
                    UPDATE_CONFIGURACION(bdnec, 4)
                    GoTo 2

                Case "1.16"

                    ' The fichajes table is first created with only its auto-increment id. Each
                    ' ALTER below then adds one column to it on the same open connection.
                    Dim sSql As String = "CREATE TABLE `RENBELIX`.`fichajes` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
                    Dim comando As New MySqlCommand
                    comando.CommandText = sSql
                    comando.CommandType = CommandType.Text
                    comando.Connection = DBCon
                    DBCon.Open()
                    Dim result As Integer
                    result = comando.ExecuteNonQuery()

                    'codusuario, usuario, fechas emos realizado
                    sSql = "ALTER TABLE `RENBELIX`.`fichajes` ADD COLUMN `Codusuario` varchar(40) NULL DEFAULT NULL;"
                    comando = New MySqlCommand
                    comando.CommandText = sSql
                    comando.CommandType = CommandType.Text
                    comando.Connection = DBCon
                    result = comando.ExecuteNonQuery()

                    sSql = "ALTER TABLE `RENBELIX`.`fichajes` ADD COLUMN `Usuario` varchar(40) NULL DEFAULT NULL;"
                    comando = New MySqlCommand
                    comando.CommandText = sSql
                    comando.CommandType = CommandType.Text
                    comando.Connection = DBCon
                    result = comando.ExecuteNonQuery()

                    sSql = "ALTER TABLE `RENBELIX`.`fichajes` ADD COLUMN `Fecha` date;"
                    comando = New MySqlCommand
                    comando.CommandText = sSql
                    comando.CommandType = CommandType.Text
                    comando.Connection = DBCon
                    result = comando.ExecuteNonQuery()

                    sSql = "ALTER TABLE `RENBELIX`.`fichajes` ADD COLUMN `Hora` varchar(40) NULL DEFAULT NULL;"
                    comando = New MySqlCommand
                    comando.CommandText = sSql
                    comando.CommandType = CommandType.Text
                    comando.Connection = DBCon
                    result = comando.ExecuteNonQuery()

                    sSql = "ALTER TABLE `RENBELIX`.`fichajes` ADD COLUMN `Accion` varchar(140) NULL DEFAULT NULL;"
                    comando = New MySqlCommand
                    comando.CommandText = sSql
                    comando.CommandType = CommandType.Text
                    comando.Connection = DBCon
                    result = comando.ExecuteNonQuery()
                    sSql = "ALTER TABLE `RENBELIX`.`fichajes` ADD COLUMN `ES` varchar(40) NULL DEFAULT NULL;"
                    comando = New MySqlCommand
                    comando.CommandText = sSql
                    comando.CommandType = CommandType.Text
                    comando.Connection = DBCon
                    result = comando.ExecuteNonQuery()

                    bdnec = "1.17"
                    UPDATE_CONFIGURACION(bdnec, 4)
                    GoTo 2

                Case "1.17"
                    ' The connection is closed first so that Open below starts from a closed
                    ' connection, whatever state the earlier steps left it in.
                    If DBCon IsNot Nothing Then
                        DBCon.Close()
                    End If

                    DBCon.Open()

                    Dim sSql As String = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `usu_simpel` varchar(40) NULL DEFAULT NULL;"
                    Dim comando As New MySqlCommand
                    comando.CommandText = sSql
                    comando.CommandType = CommandType.Text
                    comando.Connection = DBCon
                    Dim result As Integer
                    result = comando.ExecuteNonQuery()

                    sSql = "ALTER TABLE `RENBELIX`.`USUARIOS` ADD COLUMN `pass_simpel` varchar(40) NULL DEFAULT NULL;"
                    comando = New MySqlCommand
                    comando.CommandText = sSql
                    comando.CommandType = CommandType.Text
                    comando.Connection = DBCon
                    result = comando.ExecuteNonQuery()

                    sSql = "ALTER TABLE `RENBELIX`.`CONFIsoftware` ADD COLUMN `soft_simpel` varchar(5) NULL DEFAULT NULL;"
                    comando = New MySqlCommand
                    comando.CommandText = sSql
                    comando.CommandType = CommandType.Text
                    comando.Connection = DBCon
                    result = comando.ExecuteNonQuery()

                    ' This is the last step. Instead of the next step's number, the full versionbd
                    ' "1.18b" is stored in row 4, so on the next start Val gives 1.18, which is
                    ' not below 1.18, and no step runs again.
                    DBCon.Close()

                    'FIN DEL UPDATE

                    UPDATE_CONFIGURACION(versionbd, 4)

            End Select
3:          'siguiente update

            ' Once the upgrade is done the indicator turns green. Only idioma 0 (Spanish) and 1
            ' (English) set the text, so any other value leaves the label unchanged.
            Select Case idioma
                Case 0 'español
                    checkbd.Text = "Base Datos version " & tvalor & " - Ok"
                    pbd.BackColor = Green
                Case 1 'ingles
                    checkbd.Text = "Database version " & tvalor & " - Ok"
                    pbd.BackColor = Green
            End Select

        Else

            ' The schema was already current, so only the status text is set and pbd keeps its
            ' colour.
            Select Case idioma
                Case 0 'español
                    checkbd.Text = "Base Datos version " & tvalor & " - Ok"
                Case 1 'ingles
                    checkbd.Text = "Database version " & tvalor & " - Ok"

            End Select

        End If
        'fin del update

        Try
            ' CInt of the stored text maps 0, 1 and 2 to Unchecked, Checked and Indeterminate.
            ' Text that is not numeric throws, and the Catch leaves the box as it was.
            CheckBox1.CheckState = CInt(My.Settings.Hamster2)
        Catch

        End Try

        Try
            Try
                ' Same mapping as CheckBox1, taken from the desa_ctrl_alt_sup setting.
                CheckBox2.CheckState = CInt(My.Settings.desa_ctrl_alt_sup)
            Catch
            End Try

        Catch
        End Try

        Try
            Try
                CheckBox3.CheckState = CInt(My.Settings.servicio)
            Catch
            End Try

        Catch
        End Try

        ' Terminal configuration is loaded only after the database connections above have been
        ' opened.
        recuperar_confiterminales()

        'el cierre de todos los programas me los bloquea por lo tanto
        cerra_p1()
        ' The cerra_p routines run one after another, in numbered order, with no condition between
        ' them.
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

        ' Looks up the last error id so it can be shown on the output screen.
        ultid() 'para presentar en salida la ultima id de error 

        ' When altausuario reports codalta "1", the admin groups and menus are made visible and
        ' Timer3 is stopped.
        If altausuario.codalta.Text = "1" Then

            'habilitar los botones:
            GroupBox6.Visible = True
            GroupBox8.Visible = True
            ConfiguracionToolStripMenuItem.Visible = True
            BaseDeDatosToolStripMenuItem.Visible = True
            FichajesToolStripMenuItem.Visible = True
            DepartamentosToolStripMenuItem.Visible = True
            UsuariosToolStripMenuItem.Visible = True
            GroupBox7.Visible = True

            'empieza todo
            Timer3.Enabled = False
        End If


        ' Because Or evaluates every operand, Int on the next line runs even when the first test
        ' is true. Turning an empty id into "0" here keeps an empty string from ever reaching Int.
        If My.Settings.id_IAE = "" Then
            My.Settings.id_IAE = "0"
        End If

        ' An id of "0" or any number below 3008 is cleared, and existo_en_IAD is called. For
        ' example, "2500" is cleared, while "3010" is shown and used for the two IAD calls. Text
        ' that is not numeric makes Int throw, and nothing here catches it.
        If My.Settings.id_IAE = "" Or My.Settings.id_IAE = "0" Or Int(My.Settings.id_IAE) < 3008 Then
            My.Settings.id_IAE = ""
            existo_en_IAD()
        Else
            ' A usable id is shown on screen before the last-connection report and the instruction
            ' fetch run with it.
            la_ID_IAD.Text = My.Settings.id_IAE
            IAD_informa_ultima_conexion()
            IAD_recibe_intrucciones()
        End If

        'actualiza a la ultima
        revisar_Actualizacion()

        'VIGILA EL ESPACIO DEL DISCO DURO
        check_max_drive()

        ' The same reading goes to the label and the progress bar. PB2.Value throws if the reading
        ' lies outside the bar's Minimum to Maximum range.
        use = USO_CPU()
        Label22.Text = use & " %"
        ' Example: a reading of 37 shows "37 %" and puts the bar at 37, assuming the bar's range
        ' covers it.
        PB2.Value = use

        ' The periodic timers and Button1 are enabled only at the very end, so their handlers
        ' never run before the settings, connections and schema upgrade above are done.
        Timer4.Enabled = True 'temporizador también vigila el princesso de la CPU
        Timer2.Enabled = True
        Button1.Enabled = True


    End Sub

End Class
