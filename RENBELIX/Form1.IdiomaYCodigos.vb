Imports System.Drawing
Imports System.Data.SqlClient
Imports MySql.Data.Types
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.IO.FileStream
Imports System.IO.StreamWriter
Imports System.IO.File
Imports Microsoft.Win32
Imports System.Configuration.ApplicationSettingsBase
Imports System.Environment
Imports System.Web.Mail.MailMessage
Imports System.Web.Mail.SmtpMail
Imports System.Timers
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub idioma0()
        ArchivoToolStripMenuItem.Text = "Archivo"
        UsuariosToolStripMenuItem.Text = "Usuarios"
        AltaDeUsuarioToolStripMenuItem.Text = "Nuevo Usuario"
        FicharToolStripMenuItem.Text = "Nuevo Fichaje de Usuario"
        ListadoDeUsuariosToolStripMenuItem.Text = "Lista de Usuarios"
        ComprobacionDeHuellasToolStripMenuItem.Text = "Comprobar huella de Usuarios"
        RegistrarIncidenciaToolStripMenuItem.Text = "Añadir Incidencia"
        DepartamentosToolStripMenuItem.Text = "Departamentos"
        DepartametosToolStripMenuItem.Text = "Departamentos"
        SeccionesToolStripMenuItem.Text = "Secciones"
        FichajesToolStripMenuItem.Text = "Fichajes"
        ListadoDeFichaesToolStripMenuItem.Text = "Listado de Fichajes"
        ListadoDeFichajesEmparejadosToolStripMenuItem.Text = "Listado de Fichajes Emparejados"
        EmpleadosTrabajandoActualmenteToolStripMenuItem.Text = "Empleados Actualmente Trabajando"
        BaseDeDatosToolStripMenuItem.Text = "Base de Datos"
        CrearBaseDeDatosToolStripMenuItem.Text = "Crear Base de Datos"
        ElimiarBaseDeDatosToolStripMenuItem.Text = "Eliminar Base de Datos"
        IncidenciasToolStripMenuItem.Text = "Incidencias"
        TiposDeIncidenciaToolStripMenuItem.Text = "Tipo de Incidencias"
        ListadoDeIncidenciasToolStripMenuItem.Text = "Listado de Incidencia"
        EmpleadosEnIncidenciaAcToolStripMenuItem.Text = "Empleados en Incidencia Actualmente"
        HorariosToolStripMenuItem.Text = "Horarios"
        NuevoHorarioToolStripMenuItem.Text = "Nuevo Horario"
        ListadoDeHorariosToolStripMenuItem.Text = "Lista de Horarios"
        AcercaDeDCPRetailToolStripMenuItem1.Text = "Acerca de DCP Retail"
        AyudaToolStripMenuItem.Text = "Ayuda"
        RegistrarDCPRetailToolStripMenuItem.Text = "Registrar DCP Retail"
        IdiomaToolStripMenuItem.Text = "Idioma"
        EspañolToolStripMenuItem.Text = "Español"
        InglesToolStripMenuItem.Text = "Ingles"
        Button1.Text = "Nuevo Fichaje"
        Button2.Text = "Nueva Incidencia"
        GroupBox1.Text = "Comprobacion de Huellas"
        Label1.Text = "Codigo de Usuario"
        Label2.Text = "Nombre de Usuario"
        With altausuario
            .Label1.Text = "Codigo"
            .Label2.Text = "Nombre"
            .Label3.Text = "Apellido"
            .Label4.Text = "Telefono"
            .Label5.Text = "Fecha Alta"
            .Label7.Text = "Año de nacimiento"
            .Label8.Text = "Cargo"
            .Label9.Text = "Informacion Extra"
            .Label10.Text = "Departamento"
            .Label11.Text = "Seccion"
            .Label12.Text = "Horario"
            .CheckBox1.Text = "Activo"
            .Button1.Text = "Tomar Huella Dactilar"
            .Label13.Text = "No se podra guardar hasta haber tomado la huella del empleado o cancelado su operacion."
            .Button2.Text = "Guardar Usuario"
            .Button3.Text = "Cancelar"
        End With
        With listusu
            .Label1.Text = "Codigo"
            .Label2.Text = "Nombre"
            .Label3.Text = "Apellido"
            .Label4.Text = "Telefono"
            .Label5.Text = "Fecha Alta"
            .Label7.Text = "Año nacimiento"
            .Label8.Text = "Cargo"
            .Label9.Text = "Informacion Extra"
            .Label10.Text = "Departamento"
            .Label11.Text = "Seccion"
            .Label12.Text = "Horario"
            .Activo.Text = "Activo"
            .modi.Text = "Modificar Usuario"
            .guar.Text = "Guardar Usuario"
            .Button1.Text = "Cancelar"
        End With
        With listinci
            .Text = "Registrar Incidencia"
            .Label1.Text = "Incidencia"
            .Button1.Text = "Aceptar"
            .Button2.Text = "Cancelar"
        End With
        With departamentos
            .Text = "Department0s"
            .Label1.Text = "Codigo de Departamento"
            .Label2.Text = "Descripcion de Departamento"
            .Button1.Text = "Añadir"
            .Label4.Text = "Codigo de Departamento"
            .Label3.Text = "Descripcion de Departamento"
            .guardep.Text = "Modificar Departamento"
        End With
        With secciones
            .Text = "Secciones"
            .Label1.Text = "Departamento"
            .Label2.Text = "Codigo de Seccion"
            .Label3.Text = "Decripcion de Seccion"
            .Button1.Text = "Añadir"
            .Label6.Text = "Departamento"
            .Label5.Text = "Codigo de Seccion"
            .Label4.Text = "Descripcion de Seccion"
            .guarsec.Text = "Modificar Seccion"
        End With
        With listfich
            .Text = "Listado de Fichajes"
            .Label1.Text = "Mostrar Fichajes de"
            .Label2.Text = "Desde el"
            .Label3.Text = "Hasta el"
            .Button1.Text = "Buscar"
            .Button2.Text = "Exportar a Excel"
        End With
        With fichemp
            .Text = "Listado de Fichajes Emparejados"
            .Label1.Text = "Mostrar Fichajes de"
            .Label2.Text = "Desde el"
            .Label3.Text = "Hasta el"
            .Button1.Text = "Buscar"
            .Button2.Text = "Exportar a Excel"
            .thoras.Text = "Total Horas Trabajadas:"
            .tretraso.Text = "Total Horas perdidas del horario:"
            .tanticipo.Text = "Total Horas Añadidas al Horario:"
        End With
        With empleact
            .Label1.Text = "Empleados Trabajando Actualemente"
            .Label2.Text = "Empleados Ausentes Actualmente"
            .Button1.Text = "Actualizar"
            .Button2.Text = "Cerrar"
        End With
        With CrearBD
            .Text = "Crear Base de Datos"
            .Label1.Text = "Servidor"
            .Button1.Text = "Crear BD"
        End With
        With tipoinici
            .Text = "Tipos de Incidencia"
            .Label1.Text = "Tipo Nº"
            .Label2.Text = "Descripcion"
            .Button1.Text = "Guardar"
            .Button2.Text = "Cancelar"
        End With
        With Listadoinci
            .Text = "Listado de Incidencias"
            .Label1.Text = "Mostrar Incidencias de"
            .Label2.Text = "Desde el"
            .Label3.Text = "Hasta el"
            .Button1.Text = "Buscar"
            .Button2.Text = "Exportar a Excel"
            .thoras.Text = "Total Horas en Incidencias"
        End With
        With empleinci
            .Text = "Empleados en Incidencia Actualmente"
            .Label1.Text = "Empleado - Incidencia"
            .Button1.Text = "Actualizar"
            .Button2.Text = "Cerrar"
        End With
        With Nhorario
            .Text = "Nuevo Horario"
            .Label1.Text = "Horario Nº"
            .Label2.Text = "Lunes"
            .Label3.Text = "Martes"
            .Label4.Text = "Miercoles"
            .Label5.Text = "Jueves"
            .Label6.Text = "Viernes"
            .Label7.Text = "Sabado"
            .Label8.Text = "Domingo"
            .Label9.Text = "Primera Entrada"
            .Label10.Text = "Primera Salida"
            .Label12.Text = "Segunda Entrada"
            .Label11.Text = "Segunda Salida"
            .Label13.Text = "Dia Laborable"
            .Button1.Text = "Guardar"
            .Button2.Text = "Cancelar"
        End With
        With listhorarios
            .Text = "Listado de Horarios"
            .Label13.Text = "Horario Nº"
            .Label2.Text = "Lunes"
            .Label3.Text = "Martes"
            .Label4.Text = "Miercoles"
            .Label5.Text = "Jueves"
            .Label6.Text = "Viernes"
            .Label7.Text = "Sabado"
            .Label8.Text = "Domingo"
            .Label9.Text = "Primera Entrada"
            .Label10.Text = "Primera Salida"
            .Label12.Text = "Segunda Entrada"
            .Label11.Text = "Segunda Salida"
            .Label14.Text = "Dia Laborable"
            .GroupBox1.Text = "Seleccione"
            .Label15.Text = "Seleccione Horario"
            .Button5.Text = "Siguiente"
            .GroupBox2.Text = "Informacion del Horario"
            .Button2.Text = "Guardar Cambios"
            .Button4.Text = "Atras"
            .Button3.Text = "Cancelar"
        End With
        With acercade
        End With

        RestaurarDCPRetailToolStripMenuItem.Text = "Restaurar / Ocultar DCP Retail"
        MarcarFichajeToolStripMenuItem.Text = "Añadir Nuevo Fichaje"
        MarcarIncidenciaToolStripMenuItem.Text = "Añadir Nueva Incidencia"
        NotifyIcon1.BalloonTipText = "Haga doble click en el icono para restaurar DCP Retail"
        NotifyIcon1.BalloonTipTitle = "DCP Retail se minimizo"
    End Sub

    Private Sub idioma1()

        ArchivoToolStripMenuItem.Text = "Files"
        UsuariosToolStripMenuItem.Text = "Users"
        AltaDeUsuarioToolStripMenuItem.Text = "New User"
        FicharToolStripMenuItem.Text = "Add User Check in"
        ListadoDeUsuariosToolStripMenuItem.Text = "User List"
        ComprobacionDeHuellasToolStripMenuItem.Text = "Check User Fingerprints"
        RegistrarIncidenciaToolStripMenuItem.Text = "Add User Incidence"
        DepartamentosToolStripMenuItem.Text = "Departments"
        DepartametosToolStripMenuItem.Text = "Departments"
        SeccionesToolStripMenuItem.Text = "Sections"
        FichajesToolStripMenuItem.Text = "Check in List"
        ListadoDeFichaesToolStripMenuItem.Text = "Users Check in List"
        ListadoDeFichajesEmparejadosToolStripMenuItem.Text = "Users Check in Paired List"
        EmpleadosTrabajandoActualmenteToolStripMenuItem.Text = "Users Actually Working"
        BaseDeDatosToolStripMenuItem.Text = "Database"
        CrearBaseDeDatosToolStripMenuItem.Text = "Build the Database"
        ElimiarBaseDeDatosToolStripMenuItem.Text = "Delete the Database"
        IncidenciasToolStripMenuItem.Text = "Incidences"
        TiposDeIncidenciaToolStripMenuItem.Text = "Types of Incidences"
        ListadoDeIncidenciasToolStripMenuItem.Text = "Users Incidences List"
        EmpleadosEnIncidenciaAcToolStripMenuItem.Text = "Users in Incidence Actually"
        HorariosToolStripMenuItem.Text = "Schedule"
        NuevoHorarioToolStripMenuItem.Text = "New Schedule"
        ListadoDeHorariosToolStripMenuItem.Text = "List Scheduling"
        AcercaDeDCPRetailToolStripMenuItem1.Text = "About DCP Retail"
        AyudaToolStripMenuItem.Text = "Help"
        RegistrarDCPRetailToolStripMenuItem.Text = "Register DCP Retail"
        IdiomaToolStripMenuItem.Text = "Languaje"
        EspañolToolStripMenuItem.Text = "Spanish"
        InglesToolStripMenuItem.Text = "English"
        Button1.Text = "Add User Check in"
        Button2.Text = "Add User Incidence"
        GroupBox1.Text = "Check User Fingerprints"
        Label1.Text = "User Code"
        Label2.Text = "User Name"
        With altausuario
            .Label1.Text = "User Code"
            .Label2.Text = "User Name"
            .Label3.Text = "last name"
            .Label4.Text = "Telephone"
            .Label5.Text = "Date From"
            .Label7.Text = "Birth year"
            .Label8.Text = "Position"
            .Label9.Text = "Extra Information"
            .Label10.Text = "Department"
            .Label11.Text = "Section"
            .Label12.Text = "Schedule"
            .CheckBox1.Text = "Active"
            .Button1.Text = "Take Fingerprint"
            .Label13.Text = "Can not save until you have taken the track of the employee or terminated its operation."
            .Button2.Text = "Save User"
            .Button3.Text = "Cancel"
        End With

        With listusu
            .Label1.Text = "User Code"
            .Label2.Text = "User Name"
            .Label3.Text = "last name"
            .Label4.Text = "Telephone"
            .Label5.Text = "Date From"
            .Label7.Text = "Birth year"
            .Label8.Text = "Position"
            .Label9.Text = "Extra Information"
            .Label10.Text = "Department"
            .Label11.Text = "Section"
            .Label12.Text = "Schedule"
            .Activo.Text = "Active"
            .Button1.Text = "Take Fingerprint"
            .modi.Text = "Modify User"
            .guar.Text = "Save User"
            .Button1.Text = "Cancel"
        End With

        With listinci
            .Text = "Add User Incidence"
            .Label1.Text = "Incidence"
            .Button1.Text = "Ok"
            .Button2.Text = "Cancel"
        End With
        With departamentos
            .Text = "Departments"
            .Label1.Text = "Department Code"
            .Label2.Text = "Department Description"
            .Button1.Text = "Add"
            .Label4.Text = "Department Code"
            .Label3.Text = "Department Description"
            .guardep.Text = "Modify Department"
        End With
        With secciones
            .Text = "Sections"
            .Label1.Text = "Department"
            .Label2.Text = "Section Code"
            .Label3.Text = "Section Description"
            .Button1.Text = "Add"
            .Label6.Text = "Department"
            .Label5.Text = "Section Code"
            .Label4.Text = "Section Description"
            .guarsec.Text = "Modify Section"
        End With
        With listfich
            .Text = "Users Check in List"
            .Label1.Text = "Show Check in of"
            .Label2.Text = "From day"
            .Label3.Text = "To day"
            .Button1.Text = "Search"
            .Button2.Text = "Export to Excel"
        End With
        With fichemp
            .Text = "Users Check in Paired List"
            .Label1.Text = "Show Check in of"
            .Label2.Text = "From day"
            .Label3.Text = "To day"
            .Button1.Text = "Search"
            .Button2.Text = "Export to Excel"
            .thoras.Text = "Total Hours Worked:"
            .tretraso.Text = "Total Hours Lost Time:"
            .tanticipo.Text = "Total Overtime:"
        End With
        With empleact
            .Label1.Text = "Users Working"
            .Label2.Text = "Users Absent"
            .Button1.Text = "Update"
            .Button2.Text = "Close"
        End With
        With CrearBD
            .Text = "Build Database"
            .Label1.Text = "Server"
            .Button1.Text = "Build DB"
        End With
        With tipoinici
            .Text = "Types of Incidence"
            .Label1.Text = "Type  "
            .Label2.Text = "Description"
            .Button1.Text = "Save"
            .Button2.Text = "Cancel"
        End With
        With Listadoinci
            .Text = "Users Incidences List"
            .Label1.Text = "Show Incidences of"
            .Label2.Text = "From day"
            .Label3.Text = "To day"
            .Button1.Text = "Search"
            .Button2.Text = "Export to Excel"
            .thoras.Text = "Total Hours in Incidence"
        End With
        With empleinci
            .Text = "Users in Incidence Actually"
            .Label1.Text = "User - Incidence"
            .Button1.Text = "Update"
            .Button2.Text = "Close"
        End With
        With Nhorario
            .Text = "New Schedule"
            .Label1.Text = "Schedule  "
            .Label2.Text = "Monday"
            .Label3.Text = "Tuesday"
            .Label4.Text = "Wednesday"
            .Label5.Text = "Thursday"
            .Label6.Text = "Friday"
            .Label7.Text = "Sathurday"
            .Label8.Text = "Sunday"
            .Label9.Text = "First Entry"
            .Label10.Text = "First Exit"
            .Label12.Text = "Second Entry"
            .Label11.Text = "Second Exit"
            .Label13.Text = "Business Day"
            .Button1.Text = "Save"
            .Button2.Text = "Cancel"
        End With
        With listhorarios
            .Text = "Schedule List"
            .Label13.Text = "Schedule  "
            .Label2.Text = "Monday"
            .Label3.Text = "Tuesday"
            .Label4.Text = "Wednesday"
            .Label5.Text = "Thursday"
            .Label6.Text = "Friday"
            .Label7.Text = "Sathurday"
            .Label8.Text = "Sunday"
            .Label9.Text = "First Entry"
            .Label10.Text = "First Exit"
            .Label12.Text = "Second Entry"
            .Label11.Text = "Second Exit"
            .Label14.Text = "Business Day"
            .GroupBox1.Text = "Select"
            .Label15.Text = "Select Schedule"
            .Button5.Text = "Next"
            .GroupBox2.Text = "Schedule Info"
            .Button2.Text = "Save Changes"
            .Button4.Text = "Back"
            .Button3.Text = "Cancel"
        End With
        With acercade
        End With
        With inicio
            .Label2.Text = "Registered to"
            .Label4.Text = "Machine Number"
            .Label6.Text = "Serial Number"
            .Label9.Text = "All rights reserved © 2009 by VelneNix Biometry"
        End With

        RestaurarDCPRetailToolStripMenuItem.Text = "Restore / Hide DCP Retail"
        MarcarFichajeToolStripMenuItem.Text = "Add New User Check in"
        MarcarIncidenciaToolStripMenuItem.Text = "Add New User Incidence"
        NotifyIcon1.BalloonTipText = "Double click on the icon to restore DCP Retail"
        NotifyIcon1.BalloonTipTitle = "DCP Retail was minimized"
    End Sub

    Private Sub EspañolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EspañolToolStripMenuItem.Click
        EspañolToolStripMenuItem.CheckState = CheckState.Checked
        InglesToolStripMenuItem.CheckState = CheckState.Unchecked
        Try
            idioma = 0
            Dim fs As FileStream
            Dim sw As StreamWriter
            Dim fichx As String = ("c:\infoRENBELIX\idiomaRENBELIX.dp")
            fs = File.Open(fichx, FileMode.OpenOrCreate, FileAccess.Write)
            sw = New IO.StreamWriter(fs)

            sw.Write(idioma)
            sw.Close()
        Catch
        End Try


        idioma0()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub ToolStripProgressBar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripProgressBar1.Click

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub


    Private Sub CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem.Click
        copia.ShowDialog()

    End Sub

    Private Sub ListadoDeFichajesTotalesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListadoDeFichajesTotalesToolStripMenuItem.Click
        fichtotal.ShowDialog()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

    End Sub
    Private Sub Button3_Click_1()
        CancelCapture = False
        While (CancelCapture = False)

            While objDevice.CheckFinger = 0 : Application.DoEvents() : End While
            If n = 1 Then

                textcompro.Text = ""

                accion.Text = "Inicio Sesion"
                Dim x As String = NSDK.NSDK_GetHuella()

                Dim UserName As String = UserIdentify(x)

                n = 0
            Else
                n = n + 1
            End If
        End While

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        My.Settings.Hamster2 = CStr(CInt(CheckBox1.CheckState))

        configuracion.CheckBox2.CheckState = CheckBox1.CheckState
        'codigo de guardar 
        'codigo de guardar 

        My.Settings.Save()
        'funcion de guardar 
        Dim encriptar As New encriptador
        Dim archivo As FileStream
        Dim secconfig As StreamWriter
        Dim in2 As String = ("c:\infoRENBELIX\configuracion\h2.dp")
        If File.Exists(in2) Then
            Try
                File.Delete(in2)
            Catch ex As Exception
            End Try
        End If
        Dim codigoencriptado As String
        codigoencriptado = encriptar.EncriptarCadena(My.Settings.Hamster2)
        archivo = File.Open(in2, FileMode.OpenOrCreate, FileAccess.Write)
        secconfig = New IO.StreamWriter(archivo)

        secconfig.Write(codigoencriptado)
        secconfig.Close()
        If CheckBox1.Checked = True Then
            iniciar_bar()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Writes a setting, encrypted, as the one line of its .dp file in the folder that Form1_Load
    ''' reads, deleting the old file first as CheckBox1_CheckedChanged does for h2.dp.
    ''' </summary>
    Friend Sub guardar_dp(ByVal archivo As String, ByVal valor As String)
        Dim ruta As String = "c:\infoRENBELIX\configuracion\" & archivo
        If File.Exists(ruta) Then
            Try
                File.Delete(ruta)
            Catch ex As Exception
            End Try
        End If
        Dim secconfig As New StreamWriter(File.Open(ruta, FileMode.OpenOrCreate, FileAccess.Write))
        secconfig.Write(New encriptador().EncriptarCadena(valor))
        secconfig.Close()
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        My.Settings.desa_ctrl_alt_sup = CStr(CInt(CheckBox2.CheckState))
        My.Settings.Save()
        guardar_dp("des_cas.dp", My.Settings.desa_ctrl_alt_sup)
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        My.Settings.servicio = CStr(CInt(CheckBox3.CheckState))
        My.Settings.Save()
        guardar_dp("ser.dp", My.Settings.servicio)
    End Sub

    ''' <summary>
    ''' The update panel shows when revisar_Actualizacion finds a newer version; a click on it,
    ''' its text or its picture shows what it put in Actualizacion.
    ''' </summary>
    Private Sub P_Act_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Act.Click, Label30.Click, PictureBox13.Click
        Actualizacion.ShowDialog()
    End Sub

    Private Sub ConfiguracionToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguracionToolStripMenuItem1.Click
        configuracion.ShowDialog()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If pwa1.Text = pwa2.Text And pwy1.Text = pwu2.Text Then
            My.Settings.cod_usu = pwu2.Text
            My.Settings.cod_Admin = pwa1.Text
            My.Settings.Save()
            'memorizar 

            Dim compro1 As New encriptador
            Dim archivo As FileStream
            Dim secconfig As StreamWriter
            Dim ind As String = ("c:\infoRENBELIX\configuracion\c_a.dp")


            If File.Exists(ind) Then
                Try
                    File.Delete(ind)
                Catch ex As Exception
                End Try
            End If
            Dim codigoencriptado As String
            codigoencriptado = compro1.EncriptarCadena(My.Settings.cod_Admin)
            archivo = File.Open(ind, FileMode.OpenOrCreate, FileAccess.Write)
            secconfig = New IO.StreamWriter(archivo)

            secconfig.Write(codigoencriptado)
            secconfig.Close()


            ind = ("c:\infoRENBELIX\configuracion\c_u.dp")


            If File.Exists(ind) Then
                Try
                    File.Delete(ind)
                Catch ex As Exception
                End Try
            End If
            Dim codigoencriptado2 As String
            codigoencriptado2 = compro1.EncriptarCadena(My.Settings.cod_usu)


            Dim archivo2 As FileStream
            Dim secconfig2 As StreamWriter
            archivo2 = File.Open(ind, FileMode.OpenOrCreate, FileAccess.Write)
            secconfig2 = New IO.StreamWriter(archivo2)
            secconfig2.Write(codigoencriptado2)
            secconfig2.Close()


            'fin memorizar
            pass_Ad.Text = pwa2.Text
            pass_usu.Text = pwu2.Text
            GroupBox3.Visible = False
            MsgBox("Memorizado")
        Else
            MsgBox("Los passwords no coinciden")

        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        BaseDeDatosToolStripMenuItem.Enabled = False
        ListadoDeUsuariosToolStripMenuItem.Enabled = False
        ConfiguracionToolStripMenuItem.Enabled = False
        MenuStrip1.Enabled = False
        GroupBox2.Visible = True
        GroupBox4.Visible = False
        GroupBox6.Visible = False
        est_Sis.Text = "Sistema Bloqueado"
    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Rb1.Checked = True Then
            If pass_usu_Ad.Text = pass_Ad.Text Then

                MenuStrip1.Enabled = True
                ConfiguracionToolStripMenuItem.Enabled = True
                BaseDeDatosToolStripMenuItem.Enabled = True
                ListadoDeUsuariosToolStripMenuItem.Enabled = True
                est_Sis.Text = "Sistema de Administrador"
                pass_usu_Ad.Text = ""
                id.Text = "Administrador"
                GroupBox2.Visible = False
                GroupBox4.Visible = True
                GroupBox6.Visible = True
            Else

                MsgBox("Codigo de Adminstrador erroneo")

            End If

        Else
            If pass_usu_Ad.Text = pass_usu.Text Then
                MenuStrip1.Enabled = True

                BaseDeDatosToolStripMenuItem.Enabled = False
                ListadoDeUsuariosToolStripMenuItem.Enabled = False
                est_Sis.Text = "Sistema de Usuario"
                id.Text = "Usuario"
                GroupBox2.Visible = False
                GroupBox4.Visible = True
                pass_usu_Ad.Text = ""
            Else

                MsgBox("Codigo de Usuario erroneo")

            End If

        End If

    End Sub

    Private Sub ConsolaToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripSplitButton1_ButtonClick( _
         ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.ButtonClick, VerConsolaToolStripMenuItem.Click
        Dim codigo As String = Nothing
        Dim hora As String

        hora = Now.Date & Now.Hour
        hora = Microsoft.VisualBasic.Replace(hora, "/", "")

        hora = Hex(hora)
        Select Case idioma
            Case 0 'ESPAÑOL
                codigo = InputBox("Por favor introduzca el codigo de acceso a la Consola." + vbCrLf + "Solicitelo a Velnenix si no lo tiene.", "Codigo de Acceso a Consola")

            Case 1 'INGLES
                codigo = InputBox("Please enter the confirmation code", "Password")


        End Select


        If codigo = hora Then
            consola.TextBox2.Text = Now.ToString + " -> " + "Consola Iniciada"
            consola.TextBox2.Text = consola.TextBox2.Text + vbCrLf + Now.ToString + " -> " + "Esperando comando..."
            consola.ShowDialog()
        Else
            MsgBox("Codigo de Acceso a Consola Erroneo")
        End If

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Grabar_Registro(RAMA_REGISTRO, 1)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Grabar_Registro(RAMA_REGISTRO, 0)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(start_Up(True))
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(start_Up(False))
    End Sub


    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
End Class
