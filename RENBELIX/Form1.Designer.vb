Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ArchivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UsuariosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AltaDeUsuarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FicharToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadoDeUsuariosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents server As System.Windows.Forms.TextBox
    Friend WithEvents password As System.Windows.Forms.TextBox
    Friend WithEvents DepartamentosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DepartametosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeccionesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComprobacionDeHuellasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ok As System.Windows.Forms.Button
    Friend WithEvents textcompro2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textcompro As System.Windows.Forms.TextBox
    Friend WithEvents RegistrarIncidenciaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FichajesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadoDeFichaesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadoDeFichajesEmparejadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmpleadosTrabajandoActualmenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BaseDeDatosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CrearBaseDeDatosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ElimiarBaseDeDatosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncidenciasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TiposDeIncidenciaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadoDeIncidenciasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmpleadosEnIncidenciaAcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HorariosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NuevoHorarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadoDeHorariosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ver As System.Windows.Forms.Label
    Friend WithEvents checkbd As System.Windows.Forms.Label
    Friend WithEvents AcercaDeDCPRetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents AcercaDeDCPRetailToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AyudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistrarDCPRetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsuariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AltaDeUsuarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FicharToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadoDeUsuariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.server = New System.Windows.Forms.TextBox()
        Me.password = New System.Windows.Forms.TextBox()
        Me.DepartamentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepartametosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeccionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComprobacionDeHuellasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ok = New System.Windows.Forms.Button()
        Me.textcompro2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textcompro = New System.Windows.Forms.TextBox()
        Me.RegistrarIncidenciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FichajesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadoDeFichaesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadoDeFichajesEmparejadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmpleadosTrabajandoActualmenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BaseDeDatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CrearBaseDeDatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElimiarBaseDeDatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncidenciasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TiposDeIncidenciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadoDeIncidenciasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmpleadosEnIncidenciaAcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HorariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuevoHorarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadoDeHorariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ver = New System.Windows.Forms.Label()
        Me.checkbd = New System.Windows.Forms.Label()
        Me.AcercaDeDCPRetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.AcercaDeDCPRetailToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AyudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistrarDCPRetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RestaurarDCPRetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarcarFichajeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarcarIncidenciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IdiomaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EspañolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InglesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ListadoDeFichajesTotalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ConfiguracionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.id = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.pass_usu_Ad = New System.Windows.Forms.TextBox()
        Me.Rb2 = New System.Windows.Forms.RadioButton()
        Me.Rb1 = New System.Windows.Forms.RadioButton()
        Me.ConfiguracionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pass_Ad = New System.Windows.Forms.TextBox()
        Me.pass_usu = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.pwy1 = New System.Windows.Forms.TextBox()
        Me.pwu2 = New System.Windows.Forms.TextBox()
        Me.pwa2 = New System.Windows.Forms.TextBox()
        Me.pwa1 = New System.Windows.Forms.TextBox()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.est_Sis = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.nserie = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.soft5 = New System.Windows.Forms.Button()
        Me.soft4 = New System.Windows.Forms.Button()
        Me.soft3 = New System.Windows.Forms.Button()
        Me.soft2 = New System.Windows.Forms.Button()
        Me.soft1 = New System.Windows.Forms.Button()
        Me.rut5 = New System.Windows.Forms.Label()
        Me.rut4 = New System.Windows.Forms.Label()
        Me.rut3 = New System.Windows.Forms.Label()
        Me.rut2 = New System.Windows.Forms.Label()
        Me.rut1 = New System.Windows.Forms.Label()
        Me.SoftwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.hora = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.SalirYCerrarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalirYReiniciarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.vent1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent2 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent3 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent4 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent5 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.tp5 = New System.Windows.Forms.Label()
        Me.tp4 = New System.Windows.Forms.Label()
        Me.tp3 = New System.Windows.Forms.Label()
        Me.tp2 = New System.Windows.Forms.Label()
        Me.tp1 = New System.Windows.Forms.Label()
        Me.np5 = New System.Windows.Forms.Label()
        Me.np4 = New System.Windows.Forms.Label()
        Me.np3 = New System.Windows.Forms.Label()
        Me.np2 = New System.Windows.Forms.Label()
        Me.np1 = New System.Windows.Forms.Label()
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.C5 = New System.Windows.Forms.Button()
        Me.C4 = New System.Windows.Forms.Button()
        Me.C3 = New System.Windows.Forms.Button()
        Me.C2 = New System.Windows.Forms.Button()
        Me.C1 = New System.Windows.Forms.Button()
        Me.ci5 = New System.Windows.Forms.Label()
        Me.ci4 = New System.Windows.Forms.Label()
        Me.ci3 = New System.Windows.Forms.Label()
        Me.ci2 = New System.Windows.Forms.Label()
        Me.ci1 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.seg_rest_Se = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.seg_ses = New System.Windows.Forms.Label()
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.accion = New System.Windows.Forms.Label()
        Me.ruta_huellas = New System.Windows.Forms.TextBox()
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer9 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer10 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer11 = New System.Windows.Forms.Timer(Me.components)
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.VerConsolaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.phuellas = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pbd = New System.Windows.Forms.Panel()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.ci16 = New System.Windows.Forms.Label()
        Me.ci15 = New System.Windows.Forms.Label()
        Me.ci14 = New System.Windows.Forms.Label()
        Me.c16 = New System.Windows.Forms.Button()
        Me.c15 = New System.Windows.Forms.Button()
        Me.c14 = New System.Windows.Forms.Button()
        Me.tp16 = New System.Windows.Forms.Label()
        Me.tp15 = New System.Windows.Forms.Label()
        Me.tp14 = New System.Windows.Forms.Label()
        Me.soft16 = New System.Windows.Forms.Button()
        Me.soft15 = New System.Windows.Forms.Button()
        Me.soft14 = New System.Windows.Forms.Button()
        Me.ci13 = New System.Windows.Forms.Label()
        Me.ci12 = New System.Windows.Forms.Label()
        Me.ci11 = New System.Windows.Forms.Label()
        Me.ci10 = New System.Windows.Forms.Label()
        Me.ci9 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.c13 = New System.Windows.Forms.Button()
        Me.c12 = New System.Windows.Forms.Button()
        Me.c11 = New System.Windows.Forms.Button()
        Me.c10 = New System.Windows.Forms.Button()
        Me.c9 = New System.Windows.Forms.Button()
        Me.tp13 = New System.Windows.Forms.Label()
        Me.tp12 = New System.Windows.Forms.Label()
        Me.tp11 = New System.Windows.Forms.Label()
        Me.tp10 = New System.Windows.Forms.Label()
        Me.tp9 = New System.Windows.Forms.Label()
        Me.np13 = New System.Windows.Forms.Label()
        Me.np12 = New System.Windows.Forms.Label()
        Me.np11 = New System.Windows.Forms.Label()
        Me.np10 = New System.Windows.Forms.Label()
        Me.np9 = New System.Windows.Forms.Label()
        Me.rut13 = New System.Windows.Forms.Label()
        Me.rut12 = New System.Windows.Forms.Label()
        Me.rut11 = New System.Windows.Forms.Label()
        Me.rut10 = New System.Windows.Forms.Label()
        Me.rut9 = New System.Windows.Forms.Label()
        Me.soft13 = New System.Windows.Forms.Button()
        Me.soft12 = New System.Windows.Forms.Button()
        Me.soft11 = New System.Windows.Forms.Button()
        Me.soft10 = New System.Windows.Forms.Button()
        Me.soft9 = New System.Windows.Forms.Button()
        Me.ci8 = New System.Windows.Forms.Label()
        Me.ci7 = New System.Windows.Forms.Label()
        Me.ci6 = New System.Windows.Forms.Label()
        Me.c8 = New System.Windows.Forms.Button()
        Me.c7 = New System.Windows.Forms.Button()
        Me.c6 = New System.Windows.Forms.Button()
        Me.tp8 = New System.Windows.Forms.Label()
        Me.tp7 = New System.Windows.Forms.Label()
        Me.tp6 = New System.Windows.Forms.Label()
        Me.soft8 = New System.Windows.Forms.Button()
        Me.soft7 = New System.Windows.Forms.Button()
        Me.soft6 = New System.Windows.Forms.Button()
        Me.np16 = New System.Windows.Forms.Label()
        Me.np15 = New System.Windows.Forms.Label()
        Me.np14 = New System.Windows.Forms.Label()
        Me.rut16 = New System.Windows.Forms.Label()
        Me.rut15 = New System.Windows.Forms.Label()
        Me.rut14 = New System.Windows.Forms.Label()
        Me.np8 = New System.Windows.Forms.Label()
        Me.np7 = New System.Windows.Forms.Label()
        Me.np6 = New System.Windows.Forms.Label()
        Me.rut8 = New System.Windows.Forms.Label()
        Me.rut7 = New System.Windows.Forms.Label()
        Me.rut6 = New System.Windows.Forms.Label()
        Me.Timer12 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer13 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer14 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer15 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer16 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer17 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer18 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer19 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer20 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer21 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer22 = New System.Windows.Forms.Timer(Me.components)
        Me.vent10 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent14 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent11 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent15 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent12 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent13 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent6 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent7 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent8 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent9 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent16 = New System.Windows.Forms.ToolStripSplitButton()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.PB2 = New System.Windows.Forms.ProgressBar()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PB1 = New System.Windows.Forms.ProgressBar()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.ss16 = New System.Windows.Forms.Label()
        Me.ss15 = New System.Windows.Forms.Label()
        Me.ss14 = New System.Windows.Forms.Label()
        Me.ss8 = New System.Windows.Forms.Label()
        Me.ss7 = New System.Windows.Forms.Label()
        Me.ss6 = New System.Windows.Forms.Label()
        Me.ss13 = New System.Windows.Forms.Label()
        Me.ss12 = New System.Windows.Forms.Label()
        Me.ss11 = New System.Windows.Forms.Label()
        Me.ss10 = New System.Windows.Forms.Label()
        Me.ss9 = New System.Windows.Forms.Label()
        Me.ss5 = New System.Windows.Forms.Label()
        Me.ss4 = New System.Windows.Forms.Label()
        Me.ss3 = New System.Windows.Forms.Label()
        Me.ss2 = New System.Windows.Forms.Label()
        Me.ss1 = New System.Windows.Forms.Label()
        Me.usuario_simpel = New System.Windows.Forms.Label()
        Me.password_simpel = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.P_Act = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.comen_asis = New System.Windows.Forms.Label()
        Me.ultima_version_Autorizada = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.f_hasta_Asis = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.est_Asis = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.la_ID_IAD = New System.Windows.Forms.Label()
        Me.asis_cuidado = New System.Windows.Forms.PictureBox()
        Me.asis_no = New System.Windows.Forms.PictureBox()
        Me.asis_si = New System.Windows.Forms.PictureBox()
        Me.asis_nose = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.P_Act.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.asis_cuidado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.asis_no, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.asis_si, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.asis_nose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivoToolStripMenuItem, Me.UsuariosToolStripMenuItem, Me.FichajesToolStripMenuItem, Me.DepartamentosToolStripMenuItem, Me.HorariosToolStripMenuItem, Me.IncidenciasToolStripMenuItem, Me.BaseDeDatosToolStripMenuItem, Me.ConfiguracionToolStripMenuItem, Me.IdiomaToolStripMenuItem, Me.AcercaDeDCPRetailToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1024, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ArchivoToolStripMenuItem
        '
        Me.ArchivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerConsolaToolStripMenuItem, Me.SalirYCerrarToolStripMenuItem, Me.SalirYReiniciarToolStripMenuItem})
        Me.ArchivoToolStripMenuItem.Name = "ArchivoToolStripMenuItem"
        Me.ArchivoToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.ArchivoToolStripMenuItem.Text = "Archivo"
        '
        'VerConsolaToolStripMenuItem
        '
        Me.VerConsolaToolStripMenuItem.Name = "VerConsolaToolStripMenuItem"
        Me.VerConsolaToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.VerConsolaToolStripMenuItem.Text = "Ver Consola"
        '
        'SalirYCerrarToolStripMenuItem
        '
        Me.SalirYCerrarToolStripMenuItem.Name = "SalirYCerrarToolStripMenuItem"
        Me.SalirYCerrarToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SalirYCerrarToolStripMenuItem.Text = "Salir y Apagar"
        '
        'SalirYReiniciarToolStripMenuItem
        '
        Me.SalirYReiniciarToolStripMenuItem.Name = "SalirYReiniciarToolStripMenuItem"
        Me.SalirYReiniciarToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SalirYReiniciarToolStripMenuItem.Text = "Salir y Reiniciar"
        '
        'UsuariosToolStripMenuItem
        '
        Me.UsuariosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AltaDeUsuarioToolStripMenuItem, Me.FicharToolStripMenuItem, Me.ListadoDeUsuariosToolStripMenuItem, Me.ComprobacionDeHuellasToolStripMenuItem})
        Me.UsuariosToolStripMenuItem.Name = "UsuariosToolStripMenuItem"
        Me.UsuariosToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.UsuariosToolStripMenuItem.Text = "Usuarios"
        Me.UsuariosToolStripMenuItem.Visible = False
        '
        'AltaDeUsuarioToolStripMenuItem
        '
        Me.AltaDeUsuarioToolStripMenuItem.Name = "AltaDeUsuarioToolStripMenuItem"
        Me.AltaDeUsuarioToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.AltaDeUsuarioToolStripMenuItem.Text = "Nuevo Usuario"
        '
        'FicharToolStripMenuItem
        '
        Me.FicharToolStripMenuItem.Name = "FicharToolStripMenuItem"
        Me.FicharToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.FicharToolStripMenuItem.Text = "Nuevo Fichaje de Usuario"
        '
        'ListadoDeUsuariosToolStripMenuItem
        '
        Me.ListadoDeUsuariosToolStripMenuItem.Name = "ListadoDeUsuariosToolStripMenuItem"
        Me.ListadoDeUsuariosToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.ListadoDeUsuariosToolStripMenuItem.Text = "Lista de Usuarios"
        '
        'ComprobacionDeHuellasToolStripMenuItem
        '
        Me.ComprobacionDeHuellasToolStripMenuItem.Name = "ComprobacionDeHuellasToolStripMenuItem"
        Me.ComprobacionDeHuellasToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.ComprobacionDeHuellasToolStripMenuItem.Text = "Comprobar huella de Usuarios"
        '
        'FichajesToolStripMenuItem
        '
        Me.FichajesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListadoDeFichaesToolStripMenuItem, Me.ListadoDeFichajesEmparejadosToolStripMenuItem, Me.ListadoDeFichajesTotalesToolStripMenuItem, Me.EmpleadosTrabajandoActualmenteToolStripMenuItem})
        Me.FichajesToolStripMenuItem.Name = "FichajesToolStripMenuItem"
        Me.FichajesToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.FichajesToolStripMenuItem.Text = "Fichajes"
        Me.FichajesToolStripMenuItem.Visible = False
        '
        'ListadoDeFichaesToolStripMenuItem
        '
        Me.ListadoDeFichaesToolStripMenuItem.Name = "ListadoDeFichaesToolStripMenuItem"
        Me.ListadoDeFichaesToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.ListadoDeFichaesToolStripMenuItem.Text = "Listado de Fichajes"
        '
        'ListadoDeFichajesEmparejadosToolStripMenuItem
        '
        Me.ListadoDeFichajesEmparejadosToolStripMenuItem.Name = "ListadoDeFichajesEmparejadosToolStripMenuItem"
        Me.ListadoDeFichajesEmparejadosToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.ListadoDeFichajesEmparejadosToolStripMenuItem.Text = "Listado de Fichajes Emparejados"
        '
        'ListadoDeFichajesTotalesToolStripMenuItem
        '
        Me.ListadoDeFichajesTotalesToolStripMenuItem.Name = "ListadoDeFichajesTotalesToolStripMenuItem"
        Me.ListadoDeFichajesTotalesToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.ListadoDeFichajesTotalesToolStripMenuItem.Text = "Listado de Fichajes Totales"
        '
        'EmpleadosTrabajandoActualmenteToolStripMenuItem
        '
        Me.EmpleadosTrabajandoActualmenteToolStripMenuItem.Name = "EmpleadosTrabajandoActualmenteToolStripMenuItem"
        Me.EmpleadosTrabajandoActualmenteToolStripMenuItem.Size = New System.Drawing.Size(270, 22)
        Me.EmpleadosTrabajandoActualmenteToolStripMenuItem.Text = "Empleados Actualmente Trabajando"
        '
        'DepartamentosToolStripMenuItem
        '
        Me.DepartamentosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DepartametosToolStripMenuItem, Me.SeccionesToolStripMenuItem})
        Me.DepartamentosToolStripMenuItem.Name = "DepartamentosToolStripMenuItem"
        Me.DepartamentosToolStripMenuItem.Size = New System.Drawing.Size(95, 20)
        Me.DepartamentosToolStripMenuItem.Text = "Departamentos"
        Me.DepartamentosToolStripMenuItem.Visible = False
        '
        'DepartametosToolStripMenuItem
        '
        Me.DepartametosToolStripMenuItem.Name = "DepartametosToolStripMenuItem"
        Me.DepartametosToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.DepartametosToolStripMenuItem.Text = "Departamentos"
        '
        'SeccionesToolStripMenuItem
        '
        Me.SeccionesToolStripMenuItem.Name = "SeccionesToolStripMenuItem"
        Me.SeccionesToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.SeccionesToolStripMenuItem.Text = "Secciones"
        '
        'HorariosToolStripMenuItem
        '
        Me.HorariosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevoHorarioToolStripMenuItem, Me.ListadoDeHorariosToolStripMenuItem})
        Me.HorariosToolStripMenuItem.Name = "HorariosToolStripMenuItem"
        Me.HorariosToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.HorariosToolStripMenuItem.Text = "Horarios"
        '
        'NuevoHorarioToolStripMenuItem
        '
        Me.NuevoHorarioToolStripMenuItem.Name = "NuevoHorarioToolStripMenuItem"
        Me.NuevoHorarioToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.NuevoHorarioToolStripMenuItem.Text = "Nuevo Horario"
        '
        'ListadoDeHorariosToolStripMenuItem
        '
        Me.ListadoDeHorariosToolStripMenuItem.Name = "ListadoDeHorariosToolStripMenuItem"
        Me.ListadoDeHorariosToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.ListadoDeHorariosToolStripMenuItem.Text = "Lista de Horarios"
        '
        'IncidenciasToolStripMenuItem
        '
        Me.IncidenciasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegistrarIncidenciaToolStripMenuItem, Me.TiposDeIncidenciaToolStripMenuItem, Me.ListadoDeIncidenciasToolStripMenuItem, Me.EmpleadosEnIncidenciaAcToolStripMenuItem})
        Me.IncidenciasToolStripMenuItem.Name = "IncidenciasToolStripMenuItem"
        Me.IncidenciasToolStripMenuItem.Size = New System.Drawing.Size(77, 20)
        Me.IncidenciasToolStripMenuItem.Text = "Incidencias"
        '
        'RegistrarIncidenciaToolStripMenuItem
        '
        Me.RegistrarIncidenciaToolStripMenuItem.Name = "RegistrarIncidenciaToolStripMenuItem"
        Me.RegistrarIncidenciaToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.RegistrarIncidenciaToolStripMenuItem.Text = "Añadir Incidencia"
        '
        'TiposDeIncidenciaToolStripMenuItem
        '
        Me.TiposDeIncidenciaToolStripMenuItem.Name = "TiposDeIncidenciaToolStripMenuItem"
        Me.TiposDeIncidenciaToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.TiposDeIncidenciaToolStripMenuItem.Text = "Tipo de Incidencias"
        '
        'ListadoDeIncidenciasToolStripMenuItem
        '
        Me.ListadoDeIncidenciasToolStripMenuItem.Name = "ListadoDeIncidenciasToolStripMenuItem"
        Me.ListadoDeIncidenciasToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.ListadoDeIncidenciasToolStripMenuItem.Text = "Listado de Incidencia"
        '
        'EmpleadosEnIncidenciaAcToolStripMenuItem
        '
        Me.EmpleadosEnIncidenciaAcToolStripMenuItem.Name = "EmpleadosEnIncidenciaAcToolStripMenuItem"
        Me.EmpleadosEnIncidenciaAcToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.EmpleadosEnIncidenciaAcToolStripMenuItem.Text = "Empleados en Incidencia Actualmente"
        '
        'BaseDeDatosToolStripMenuItem
        '
        Me.BaseDeDatosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CrearBaseDeDatosToolStripMenuItem, Me.ElimiarBaseDeDatosToolStripMenuItem, Me.CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem})
        Me.BaseDeDatosToolStripMenuItem.Name = "BaseDeDatosToolStripMenuItem"
        Me.BaseDeDatosToolStripMenuItem.Size = New System.Drawing.Size(88, 20)
        Me.BaseDeDatosToolStripMenuItem.Text = "Base de Datos"
        Me.BaseDeDatosToolStripMenuItem.Visible = False
        '
        'CrearBaseDeDatosToolStripMenuItem
        '
        Me.CrearBaseDeDatosToolStripMenuItem.Name = "CrearBaseDeDatosToolStripMenuItem"
        Me.CrearBaseDeDatosToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.CrearBaseDeDatosToolStripMenuItem.Text = "Crear Base de Datos"
        '
        'ElimiarBaseDeDatosToolStripMenuItem
        '
        Me.ElimiarBaseDeDatosToolStripMenuItem.Name = "ElimiarBaseDeDatosToolStripMenuItem"
        Me.ElimiarBaseDeDatosToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.ElimiarBaseDeDatosToolStripMenuItem.Text = "Eliminar Base de Datos"
        '
        'CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem
        '
        Me.CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem.Name = "CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem"
        Me.CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem.Text = "Copia de Seguridad de la Base de Datos"
        '
        'ConfiguracionToolStripMenuItem
        '
        Me.ConfiguracionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfiguracionToolStripMenuItem1, Me.SoftwareToolStripMenuItem})
        Me.ConfiguracionToolStripMenuItem.Name = "ConfiguracionToolStripMenuItem"
        Me.ConfiguracionToolStripMenuItem.Size = New System.Drawing.Size(93, 20)
        Me.ConfiguracionToolStripMenuItem.Text = "Configuracion"
        Me.ConfiguracionToolStripMenuItem.Visible = False
        '
        'ConfiguracionToolStripMenuItem1
        '
        Me.ConfiguracionToolStripMenuItem1.Name = "ConfiguracionToolStripMenuItem1"
        Me.ConfiguracionToolStripMenuItem1.Size = New System.Drawing.Size(160, 22)
        Me.ConfiguracionToolStripMenuItem1.Text = "Configuracion"
        '
        'SoftwareToolStripMenuItem
        '
        Me.SoftwareToolStripMenuItem.Name = "SoftwareToolStripMenuItem"
        Me.SoftwareToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.SoftwareToolStripMenuItem.Text = "Software"
        '
        'IdiomaToolStripMenuItem
        '
        Me.IdiomaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EspañolToolStripMenuItem, Me.InglesToolStripMenuItem})
        Me.IdiomaToolStripMenuItem.Name = "IdiomaToolStripMenuItem"
        Me.IdiomaToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.IdiomaToolStripMenuItem.Text = "Idioma"
        '
        'EspañolToolStripMenuItem
        '
        Me.EspañolToolStripMenuItem.Checked = True
        Me.EspañolToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EspañolToolStripMenuItem.Name = "EspañolToolStripMenuItem"
        Me.EspañolToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.EspañolToolStripMenuItem.Text = "Español"
        '
        'InglesToolStripMenuItem
        '
        Me.InglesToolStripMenuItem.Name = "InglesToolStripMenuItem"
        Me.InglesToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.InglesToolStripMenuItem.Text = "Ingles"
        '
        'AcercaDeDCPRetailToolStripMenuItem
        '
        Me.AcercaDeDCPRetailToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AcercaDeDCPRetailToolStripMenuItem1, Me.AyudaToolStripMenuItem, Me.RegistrarDCPRetailToolStripMenuItem})
        Me.AcercaDeDCPRetailToolStripMenuItem.Name = "AcercaDeDCPRetailToolStripMenuItem"
        Me.AcercaDeDCPRetailToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.AcercaDeDCPRetailToolStripMenuItem.Text = "Acerca de"
        '
        'AcercaDeDCPRetailToolStripMenuItem1
        '
        Me.AcercaDeDCPRetailToolStripMenuItem1.Name = "AcercaDeDCPRetailToolStripMenuItem1"
        Me.AcercaDeDCPRetailToolStripMenuItem1.Size = New System.Drawing.Size(190, 22)
        Me.AcercaDeDCPRetailToolStripMenuItem1.Text = "Acerca de DCP Retail"
        '
        'AyudaToolStripMenuItem
        '
        Me.AyudaToolStripMenuItem.Name = "AyudaToolStripMenuItem"
        Me.AyudaToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.AyudaToolStripMenuItem.Text = "Ayuda"
        '
        'RegistrarDCPRetailToolStripMenuItem
        '
        Me.RegistrarDCPRetailToolStripMenuItem.Name = "RegistrarDCPRetailToolStripMenuItem"
        Me.RegistrarDCPRetailToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.RegistrarDCPRetailToolStripMenuItem.Text = "Registrar DCP Retail"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RestaurarDCPRetailToolStripMenuItem, Me.MarcarFichajeToolStripMenuItem, Me.MarcarIncidenciaToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(251, 114)
        '
        'RestaurarDCPRetailToolStripMenuItem
        '
        Me.RestaurarDCPRetailToolStripMenuItem.Name = "RestaurarDCPRetailToolStripMenuItem"
        Me.RestaurarDCPRetailToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.RestaurarDCPRetailToolStripMenuItem.Text = "Restaurar / Ocultar DCP Retail"
        '
        'MarcarFichajeToolStripMenuItem
        '
        Me.MarcarFichajeToolStripMenuItem.Name = "MarcarFichajeToolStripMenuItem"
        Me.MarcarFichajeToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.MarcarFichajeToolStripMenuItem.Text = "Añadir Nuevo Fichaje"
        '
        'MarcarIncidenciaToolStripMenuItem
        '
        Me.MarcarIncidenciaToolStripMenuItem.Name = "MarcarIncidenciaToolStripMenuItem"
        Me.MarcarIncidenciaToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.MarcarIncidenciaToolStripMenuItem.Text = "Añadir Nueva Incidencia"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Text = "RENBELIX"
        Me.NotifyIcon1.Visible = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton1, Me.est_Sis, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1, Me.hora, Me.ToolStripStatusLabel3, Me.vent1, Me.vent2, Me.vent3, Me.vent4, Me.vent5, Me.vent6, Me.vent7, Me.vent8, Me.vent9, Me.vent10, Me.vent11, Me.vent12, Me.vent13, Me.vent14, Me.vent15, Me.vent16})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 718)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1024, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(66, 20)
        Me.ToolStripSplitButton1.Text = "Consola"
        '
        'est_Sis
        '
        Me.est_Sis.Name = "est_Sis"
        Me.est_Sis.Size = New System.Drawing.Size(104, 17)
        Me.est_Sis.Text = "Sistema Bloqueado"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel1.Text = "Huellas"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripProgressBar1.Text = "|"
        '
        'hora
        '
        Me.hora.Name = "hora"
        Me.hora.Size = New System.Drawing.Size(17, 17)
        Me.hora.Text = "--"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel3.Text = "|"
        '
        'vent1
        '
        Me.vent1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.vent1.Name = "vent1"
        Me.vent1.Size = New System.Drawing.Size(60, 20)
        Me.vent1.Text = "vent1"
        Me.vent1.Visible = False
        '
        'vent2
        '
        Me.vent2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.vent2.Name = "vent2"
        Me.vent2.Size = New System.Drawing.Size(60, 20)
        Me.vent2.Text = "vent2"
        Me.vent2.Visible = False
        '
        'vent3
        '
        Me.vent3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.vent3.Name = "vent3"
        Me.vent3.Size = New System.Drawing.Size(60, 20)
        Me.vent3.Text = "vent3"
        Me.vent3.Visible = False
        '
        'vent4
        '
        Me.vent4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.vent4.Name = "vent4"
        Me.vent4.Size = New System.Drawing.Size(60, 20)
        Me.vent4.Text = "vent4"
        Me.vent4.Visible = False
        '
        'vent5
        '
        Me.vent5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.vent5.Name = "vent5"
        Me.vent5.Size = New System.Drawing.Size(60, 20)
        Me.vent5.Text = "vent5"
        Me.vent5.Visible = False
        '
        'vent6
        '
        Me.vent6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.vent6.Name = "vent6"
        Me.vent6.Size = New System.Drawing.Size(60, 20)
        Me.vent6.Text = "vent6"
        Me.vent6.Visible = False
        '
        'vent7
        '
        Me.vent7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.vent7.Name = "vent7"
        Me.vent7.Size = New System.Drawing.Size(60, 20)
        Me.vent7.Text = "vent7"
        Me.vent7.Visible = False
        '
        'vent8
        '
        Me.vent8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.vent8.Name = "vent8"
        Me.vent8.Size = New System.Drawing.Size(60, 20)
        Me.vent8.Text = "vent8"
        Me.vent8.Visible = False
        '
        'vent9
        '
        Me.vent9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.vent9.Name = "vent9"
        Me.vent9.Size = New System.Drawing.Size(60, 20)
        Me.vent9.Text = "vent9"
        Me.vent9.Visible = False
        '
        'vent10
        '
        Me.vent10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.vent10.Name = "vent10"
        Me.vent10.Size = New System.Drawing.Size(60, 20)
        Me.vent10.Text = "vent10"
        Me.vent10.Visible = False
        '
        'vent11
        '
        Me.vent11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.vent11.Name = "vent11"
        Me.vent11.Size = New System.Drawing.Size(60, 20)
        Me.vent11.Text = "vent11"
        Me.vent11.Visible = False
        '
        'vent12
        '
        Me.vent12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.vent12.Name = "vent12"
        Me.vent12.Size = New System.Drawing.Size(60, 20)
        Me.vent12.Text = "vent12"
        Me.vent12.Visible = False
        '
        'vent13
        '
        Me.vent13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.vent13.Name = "vent13"
        Me.vent13.Size = New System.Drawing.Size(60, 20)
        Me.vent13.Text = "vent13"
        Me.vent13.Visible = False
        '
        'vent14
        '
        Me.vent14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.vent14.Name = "vent14"
        Me.vent14.Size = New System.Drawing.Size(60, 20)
        Me.vent14.Text = "vent14"
        Me.vent14.Visible = False
        '
        'vent15
        '
        Me.vent15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.vent15.Name = "vent15"
        Me.vent15.Size = New System.Drawing.Size(60, 20)
        Me.vent15.Text = "vent15"
        Me.vent15.Visible = False
        '
        'vent16
        '
        Me.vent16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.vent16.Name = "vent16"
        Me.vent16.Size = New System.Drawing.Size(60, 20)
        Me.vent16.Text = "vent16"
        Me.vent16.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(12, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(82, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "RENBELIX"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(82, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(124, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Control de Presencia"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(82, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(172, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Fichajes por Huella Dactilar"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(82, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(118, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Control de Software"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(82, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(118, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Bloqueo del Sistema"
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(280, 32)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(170, 45)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Nuevo Fichaje"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(280, 32)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(170, 45)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Nueva Incidencia"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(280, 84)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(148, 13)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "Segundos restantes de sesion:"
        Me.Label19.Visible = False
        '
        'seg_rest_Se
        '
        Me.seg_rest_Se.AutoSize = True
        Me.seg_rest_Se.Location = New System.Drawing.Point(432, 84)
        Me.seg_rest_Se.Name = "seg_rest_Se"
        Me.seg_rest_Se.Size = New System.Drawing.Size(13, 13)
        Me.seg_rest_Se.TabIndex = 11
        Me.seg_rest_Se.Text = "0"
        Me.seg_rest_Se.Visible = False
        '
        'P_Act
        '
        Me.P_Act.Controls.Add(Me.PictureBox13)
        Me.P_Act.Controls.Add(Me.Label30)
        Me.P_Act.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Act.Location = New System.Drawing.Point(466, 32)
        Me.P_Act.Name = "P_Act"
        Me.P_Act.Size = New System.Drawing.Size(220, 45)
        Me.P_Act.TabIndex = 12
        Me.P_Act.Visible = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(37, 37)
        Me.PictureBox13.TabIndex = 0
        Me.PictureBox13.TabStop = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(46, 14)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(150, 13)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Nueva version disponible"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.BackColor = System.Drawing.Color.Red
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(466, 82)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(220, 40)
        Me.Panel3.TabIndex = 13
        Me.Panel3.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(5, 13)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(200, 13)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Cerrando el Explorador de Windows"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.phuellas)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(700, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(150, 24)
        Me.Panel1.TabIndex = 14
        '
        'phuellas
        '
        Me.phuellas.BackColor = System.Drawing.Color.Red
        Me.phuellas.Location = New System.Drawing.Point(3, 3)
        Me.phuellas.Name = "phuellas"
        Me.phuellas.Size = New System.Drawing.Size(16, 16)
        Me.phuellas.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(24, 4)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(91, 13)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Lector de Huellas"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pbd)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(860, 32)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(150, 24)
        Me.Panel2.TabIndex = 15
        '
        'pbd
        '
        Me.pbd.BackColor = System.Drawing.Color.Red
        Me.pbd.Location = New System.Drawing.Point(3, 3)
        Me.pbd.Name = "pbd"
        Me.pbd.Size = New System.Drawing.Size(16, 16)
        Me.pbd.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(24, 4)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(76, 13)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Base de Datos"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(700, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Version:"
        '
        'ver
        '
        Me.ver.AutoSize = True
        Me.ver.Location = New System.Drawing.Point(750, 62)
        Me.ver.Name = "ver"
        Me.ver.Size = New System.Drawing.Size(13, 13)
        Me.ver.TabIndex = 17
        Me.ver.Text = "--"
        '
        'checkbd
        '
        Me.checkbd.AutoSize = True
        Me.checkbd.Location = New System.Drawing.Point(810, 62)
        Me.checkbd.Name = "checkbd"
        Me.checkbd.Size = New System.Drawing.Size(100, 13)
        Me.checkbd.TabIndex = 18
        Me.checkbd.Text = "Base Datos version"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(700, 82)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(32, 13)
        Me.Label41.TabIndex = 19
        Me.Label41.Text = "CPU:"
        '
        'PB2
        '
        Me.PB2.Location = New System.Drawing.Point(750, 80)
        Me.PB2.Name = "PB2"
        Me.PB2.Size = New System.Drawing.Size(190, 16)
        Me.PB2.TabIndex = 20
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(946, 82)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(24, 13)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "0 %"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(700, 102)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(44, 13)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "Disco C:"
        '
        'PB1
        '
        Me.PB1.Location = New System.Drawing.Point(750, 100)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(190, 16)
        Me.PB1.TabIndex = 23
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(946, 102)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 13)
        Me.Label23.TabIndex = 24
        Me.Label23.Text = "0 Gb"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(280, 106)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(43, 13)
        Me.Label18.TabIndex = 25
        Me.Label18.Text = "Accion:"
        '
        'accion
        '
        Me.accion.AutoSize = True
        Me.accion.Location = New System.Drawing.Point(330, 106)
        Me.accion.Name = "accion"
        Me.accion.Size = New System.Drawing.Size(13, 13)
        Me.accion.TabIndex = 26
        Me.accion.Text = "--"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.textcompro)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.textcompro2)
        Me.GroupBox1.Controls.Add(Me.ok)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 130)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 115)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Comprobacion de Huellas"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Codigo de Usuario"
        '
        'textcompro
        '
        Me.textcompro.Location = New System.Drawing.Point(125, 22)
        Me.textcompro.Name = "textcompro"
        Me.textcompro.Size = New System.Drawing.Size(100, 20)
        Me.textcompro.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nombre de Usuario"
        '
        'textcompro2
        '
        Me.textcompro2.Location = New System.Drawing.Point(125, 50)
        Me.textcompro2.Name = "textcompro2"
        Me.textcompro2.Size = New System.Drawing.Size(190, 20)
        Me.textcompro2.TabIndex = 3
        '
        'ok
        '
        Me.ok.Location = New System.Drawing.Point(240, 80)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(75, 23)
        Me.ok.TabIndex = 4
        Me.ok.Text = "Ok"
        Me.ok.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Rb1)
        Me.GroupBox2.Controls.Add(Me.Rb2)
        Me.GroupBox2.Controls.Add(Me.pass_usu_Ad)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Location = New System.Drawing.Point(350, 130)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(330, 115)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Desbloquear Sistema"
        '
        'Rb1
        '
        Me.Rb1.AutoSize = True
        Me.Rb1.Checked = True
        Me.Rb1.Location = New System.Drawing.Point(10, 22)
        Me.Rb1.Name = "Rb1"
        Me.Rb1.Size = New System.Drawing.Size(88, 17)
        Me.Rb1.TabIndex = 0
        Me.Rb1.TabStop = True
        Me.Rb1.Text = "Administrador"
        Me.Rb1.UseVisualStyleBackColor = True
        '
        'Rb2
        '
        Me.Rb2.AutoSize = True
        Me.Rb2.Location = New System.Drawing.Point(130, 22)
        Me.Rb2.Name = "Rb2"
        Me.Rb2.Size = New System.Drawing.Size(61, 17)
        Me.Rb2.TabIndex = 1
        Me.Rb2.Text = "Usuario"
        Me.Rb2.UseVisualStyleBackColor = True
        '
        'pass_usu_Ad
        '
        Me.pass_usu_Ad.Location = New System.Drawing.Point(10, 52)
        Me.pass_usu_Ad.Name = "pass_usu_Ad"
        Me.pass_usu_Ad.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pass_usu_Ad.Size = New System.Drawing.Size(200, 20)
        Me.pass_usu_Ad.TabIndex = 2
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(220, 50)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(95, 23)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Desbloquear"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.id)
        Me.GroupBox4.Controls.Add(Me.Button5)
        Me.GroupBox4.Location = New System.Drawing.Point(350, 130)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(330, 115)
        Me.GroupBox4.TabIndex = 29
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sistema Desbloqueado"
        Me.GroupBox4.Visible = False
        '
        'id
        '
        Me.id.AutoSize = True
        Me.id.Location = New System.Drawing.Point(10, 25)
        Me.id.Name = "id"
        Me.id.Size = New System.Drawing.Size(70, 13)
        Me.id.TabIndex = 0
        Me.id.Text = "Administrador"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(10, 50)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(150, 30)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = "Bloquear Sistema"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.pwa1)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.pwa2)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.pwy1)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.pwu2)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Location = New System.Drawing.Point(690, 130)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(322, 150)
        Me.GroupBox3.TabIndex = 30
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Codigos de Administrador y Usuario"
        Me.GroupBox3.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Codigo Administrador"
        '
        'pwa1
        '
        Me.pwa1.Location = New System.Drawing.Point(170, 22)
        Me.pwa1.Name = "pwa1"
        Me.pwa1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pwa1.Size = New System.Drawing.Size(140, 20)
        Me.pwa1.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(168, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Repetir Codigo Administrador"
        '
        'pwa2
        '
        Me.pwa2.Location = New System.Drawing.Point(170, 48)
        Me.pwa2.Name = "pwa2"
        Me.pwa2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pwa2.Size = New System.Drawing.Size(140, 20)
        Me.pwa2.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 77)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Codigo Usuario"
        '
        'pwy1
        '
        Me.pwy1.Location = New System.Drawing.Point(170, 74)
        Me.pwy1.Name = "pwy1"
        Me.pwy1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pwy1.Size = New System.Drawing.Size(140, 20)
        Me.pwy1.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 103)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(132, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Repetir Codigo Usuario"
        '
        'pwu2
        '
        Me.pwu2.Location = New System.Drawing.Point(170, 100)
        Me.pwu2.Name = "pwu2"
        Me.pwu2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pwu2.Size = New System.Drawing.Size(140, 20)
        Me.pwu2.TabIndex = 7
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(235, 122)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "Memorizar"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.Label39)
        Me.GroupBox7.Controls.Add(Me.Label40)
        Me.GroupBox7.Controls.Add(Me.soft1)
        Me.GroupBox7.Controls.Add(Me.tp1)
        Me.GroupBox7.Controls.Add(Me.ci1)
        Me.GroupBox7.Controls.Add(Me.C1)
        Me.GroupBox7.Controls.Add(Me.rut1)
        Me.GroupBox7.Controls.Add(Me.np1)
        Me.GroupBox7.Controls.Add(Me.ss1)
        Me.GroupBox7.Controls.Add(Me.soft2)
        Me.GroupBox7.Controls.Add(Me.tp2)
        Me.GroupBox7.Controls.Add(Me.ci2)
        Me.GroupBox7.Controls.Add(Me.C2)
        Me.GroupBox7.Controls.Add(Me.rut2)
        Me.GroupBox7.Controls.Add(Me.np2)
        Me.GroupBox7.Controls.Add(Me.ss2)
        Me.GroupBox7.Controls.Add(Me.soft3)
        Me.GroupBox7.Controls.Add(Me.tp3)
        Me.GroupBox7.Controls.Add(Me.ci3)
        Me.GroupBox7.Controls.Add(Me.C3)
        Me.GroupBox7.Controls.Add(Me.rut3)
        Me.GroupBox7.Controls.Add(Me.np3)
        Me.GroupBox7.Controls.Add(Me.ss3)
        Me.GroupBox7.Controls.Add(Me.soft4)
        Me.GroupBox7.Controls.Add(Me.tp4)
        Me.GroupBox7.Controls.Add(Me.ci4)
        Me.GroupBox7.Controls.Add(Me.C4)
        Me.GroupBox7.Controls.Add(Me.rut4)
        Me.GroupBox7.Controls.Add(Me.np4)
        Me.GroupBox7.Controls.Add(Me.ss4)
        Me.GroupBox7.Controls.Add(Me.soft5)
        Me.GroupBox7.Controls.Add(Me.tp5)
        Me.GroupBox7.Controls.Add(Me.ci5)
        Me.GroupBox7.Controls.Add(Me.C5)
        Me.GroupBox7.Controls.Add(Me.rut5)
        Me.GroupBox7.Controls.Add(Me.np5)
        Me.GroupBox7.Controls.Add(Me.ss5)
        Me.GroupBox7.Controls.Add(Me.soft6)
        Me.GroupBox7.Controls.Add(Me.tp6)
        Me.GroupBox7.Controls.Add(Me.ci6)
        Me.GroupBox7.Controls.Add(Me.c6)
        Me.GroupBox7.Controls.Add(Me.rut6)
        Me.GroupBox7.Controls.Add(Me.np6)
        Me.GroupBox7.Controls.Add(Me.ss6)
        Me.GroupBox7.Controls.Add(Me.soft7)
        Me.GroupBox7.Controls.Add(Me.tp7)
        Me.GroupBox7.Controls.Add(Me.ci7)
        Me.GroupBox7.Controls.Add(Me.c7)
        Me.GroupBox7.Controls.Add(Me.rut7)
        Me.GroupBox7.Controls.Add(Me.np7)
        Me.GroupBox7.Controls.Add(Me.ss7)
        Me.GroupBox7.Controls.Add(Me.soft8)
        Me.GroupBox7.Controls.Add(Me.tp8)
        Me.GroupBox7.Controls.Add(Me.ci8)
        Me.GroupBox7.Controls.Add(Me.c8)
        Me.GroupBox7.Controls.Add(Me.rut8)
        Me.GroupBox7.Controls.Add(Me.np8)
        Me.GroupBox7.Controls.Add(Me.ss8)
        Me.GroupBox7.Controls.Add(Me.soft9)
        Me.GroupBox7.Controls.Add(Me.tp9)
        Me.GroupBox7.Controls.Add(Me.ci9)
        Me.GroupBox7.Controls.Add(Me.c9)
        Me.GroupBox7.Controls.Add(Me.rut9)
        Me.GroupBox7.Controls.Add(Me.np9)
        Me.GroupBox7.Controls.Add(Me.ss9)
        Me.GroupBox7.Controls.Add(Me.soft10)
        Me.GroupBox7.Controls.Add(Me.tp10)
        Me.GroupBox7.Controls.Add(Me.ci10)
        Me.GroupBox7.Controls.Add(Me.c10)
        Me.GroupBox7.Controls.Add(Me.rut10)
        Me.GroupBox7.Controls.Add(Me.np10)
        Me.GroupBox7.Controls.Add(Me.ss10)
        Me.GroupBox7.Controls.Add(Me.soft11)
        Me.GroupBox7.Controls.Add(Me.tp11)
        Me.GroupBox7.Controls.Add(Me.ci11)
        Me.GroupBox7.Controls.Add(Me.c11)
        Me.GroupBox7.Controls.Add(Me.rut11)
        Me.GroupBox7.Controls.Add(Me.np11)
        Me.GroupBox7.Controls.Add(Me.ss11)
        Me.GroupBox7.Controls.Add(Me.soft12)
        Me.GroupBox7.Controls.Add(Me.tp12)
        Me.GroupBox7.Controls.Add(Me.ci12)
        Me.GroupBox7.Controls.Add(Me.c12)
        Me.GroupBox7.Controls.Add(Me.rut12)
        Me.GroupBox7.Controls.Add(Me.np12)
        Me.GroupBox7.Controls.Add(Me.ss12)
        Me.GroupBox7.Controls.Add(Me.soft13)
        Me.GroupBox7.Controls.Add(Me.tp13)
        Me.GroupBox7.Controls.Add(Me.ci13)
        Me.GroupBox7.Controls.Add(Me.c13)
        Me.GroupBox7.Controls.Add(Me.rut13)
        Me.GroupBox7.Controls.Add(Me.np13)
        Me.GroupBox7.Controls.Add(Me.ss13)
        Me.GroupBox7.Controls.Add(Me.soft14)
        Me.GroupBox7.Controls.Add(Me.tp14)
        Me.GroupBox7.Controls.Add(Me.ci14)
        Me.GroupBox7.Controls.Add(Me.c14)
        Me.GroupBox7.Controls.Add(Me.rut14)
        Me.GroupBox7.Controls.Add(Me.np14)
        Me.GroupBox7.Controls.Add(Me.ss14)
        Me.GroupBox7.Controls.Add(Me.soft15)
        Me.GroupBox7.Controls.Add(Me.tp15)
        Me.GroupBox7.Controls.Add(Me.ci15)
        Me.GroupBox7.Controls.Add(Me.c15)
        Me.GroupBox7.Controls.Add(Me.rut15)
        Me.GroupBox7.Controls.Add(Me.np15)
        Me.GroupBox7.Controls.Add(Me.ss15)
        Me.GroupBox7.Controls.Add(Me.soft16)
        Me.GroupBox7.Controls.Add(Me.tp16)
        Me.GroupBox7.Controls.Add(Me.ci16)
        Me.GroupBox7.Controls.Add(Me.c16)
        Me.GroupBox7.Controls.Add(Me.rut16)
        Me.GroupBox7.Controls.Add(Me.np16)
        Me.GroupBox7.Controls.Add(Me.ss16)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.Button13)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 250)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(670, 310)
        Me.GroupBox7.TabIndex = 31
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Software"
        Me.GroupBox7.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(52, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Programa"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(185, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(27, 13)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Min."
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(230, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Seg."
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(520, 18)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(27, 13)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "Min."
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(565, 18)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(32, 13)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "Seg."
        '
        'soft1
        '
        Me.soft1.Location = New System.Drawing.Point(10, 36)
        Me.soft1.Name = "soft1"
        Me.soft1.Size = New System.Drawing.Size(170, 25)
        Me.soft1.TabIndex = 5
        Me.soft1.Text = "soft1"
        Me.soft1.UseVisualStyleBackColor = True
        Me.soft1.Visible = False
        '
        'tp1
        '
        Me.tp1.AutoSize = True
        Me.tp1.Location = New System.Drawing.Point(185, 42)
        Me.tp1.Name = "tp1"
        Me.tp1.Size = New System.Drawing.Size(13, 13)
        Me.tp1.TabIndex = 6
        Me.tp1.Text = "0"
        Me.tp1.Visible = False
        '
        'ci1
        '
        Me.ci1.AutoSize = True
        Me.ci1.Location = New System.Drawing.Point(230, 42)
        Me.ci1.Name = "ci1"
        Me.ci1.Size = New System.Drawing.Size(13, 13)
        Me.ci1.TabIndex = 7
        Me.ci1.Text = "0"
        Me.ci1.Visible = False
        '
        'C1
        '
        Me.C1.Location = New System.Drawing.Point(275, 36)
        Me.C1.Name = "C1"
        Me.C1.Size = New System.Drawing.Size(55, 25)
        Me.C1.TabIndex = 8
        Me.C1.Text = "Cerrar"
        Me.C1.UseVisualStyleBackColor = True
        Me.C1.Visible = False
        '
        'rut1
        '
        Me.rut1.AutoSize = True
        Me.rut1.Location = New System.Drawing.Point(10, 36)
        Me.rut1.Name = "rut1"
        Me.rut1.Size = New System.Drawing.Size(0, 13)
        Me.rut1.TabIndex = 9
        Me.rut1.Text = ""
        Me.rut1.Visible = False
        '
        'np1
        '
        Me.np1.AutoSize = True
        Me.np1.Location = New System.Drawing.Point(10, 36)
        Me.np1.Name = "np1"
        Me.np1.Size = New System.Drawing.Size(0, 13)
        Me.np1.TabIndex = 10
        Me.np1.Text = ""
        Me.np1.Visible = False
        '
        'ss1
        '
        Me.ss1.AutoSize = True
        Me.ss1.Location = New System.Drawing.Point(10, 36)
        Me.ss1.Name = "ss1"
        Me.ss1.Size = New System.Drawing.Size(0, 13)
        Me.ss1.TabIndex = 11
        Me.ss1.Text = ""
        Me.ss1.Visible = False
        '
        'soft2
        '
        Me.soft2.Location = New System.Drawing.Point(10, 66)
        Me.soft2.Name = "soft2"
        Me.soft2.Size = New System.Drawing.Size(170, 25)
        Me.soft2.TabIndex = 12
        Me.soft2.Text = "soft2"
        Me.soft2.UseVisualStyleBackColor = True
        Me.soft2.Visible = False
        '
        'tp2
        '
        Me.tp2.AutoSize = True
        Me.tp2.Location = New System.Drawing.Point(185, 72)
        Me.tp2.Name = "tp2"
        Me.tp2.Size = New System.Drawing.Size(13, 13)
        Me.tp2.TabIndex = 13
        Me.tp2.Text = "0"
        Me.tp2.Visible = False
        '
        'ci2
        '
        Me.ci2.AutoSize = True
        Me.ci2.Location = New System.Drawing.Point(230, 72)
        Me.ci2.Name = "ci2"
        Me.ci2.Size = New System.Drawing.Size(13, 13)
        Me.ci2.TabIndex = 14
        Me.ci2.Text = "0"
        Me.ci2.Visible = False
        '
        'C2
        '
        Me.C2.Location = New System.Drawing.Point(275, 66)
        Me.C2.Name = "C2"
        Me.C2.Size = New System.Drawing.Size(55, 25)
        Me.C2.TabIndex = 15
        Me.C2.Text = "Cerrar"
        Me.C2.UseVisualStyleBackColor = True
        Me.C2.Visible = False
        '
        'rut2
        '
        Me.rut2.AutoSize = True
        Me.rut2.Location = New System.Drawing.Point(10, 66)
        Me.rut2.Name = "rut2"
        Me.rut2.Size = New System.Drawing.Size(0, 13)
        Me.rut2.TabIndex = 16
        Me.rut2.Text = ""
        Me.rut2.Visible = False
        '
        'np2
        '
        Me.np2.AutoSize = True
        Me.np2.Location = New System.Drawing.Point(10, 66)
        Me.np2.Name = "np2"
        Me.np2.Size = New System.Drawing.Size(0, 13)
        Me.np2.TabIndex = 17
        Me.np2.Text = ""
        Me.np2.Visible = False
        '
        'ss2
        '
        Me.ss2.AutoSize = True
        Me.ss2.Location = New System.Drawing.Point(10, 66)
        Me.ss2.Name = "ss2"
        Me.ss2.Size = New System.Drawing.Size(0, 13)
        Me.ss2.TabIndex = 18
        Me.ss2.Text = ""
        Me.ss2.Visible = False
        '
        'soft3
        '
        Me.soft3.Location = New System.Drawing.Point(10, 96)
        Me.soft3.Name = "soft3"
        Me.soft3.Size = New System.Drawing.Size(170, 25)
        Me.soft3.TabIndex = 19
        Me.soft3.Text = "soft3"
        Me.soft3.UseVisualStyleBackColor = True
        Me.soft3.Visible = False
        '
        'tp3
        '
        Me.tp3.AutoSize = True
        Me.tp3.Location = New System.Drawing.Point(185, 102)
        Me.tp3.Name = "tp3"
        Me.tp3.Size = New System.Drawing.Size(13, 13)
        Me.tp3.TabIndex = 20
        Me.tp3.Text = "0"
        Me.tp3.Visible = False
        '
        'ci3
        '
        Me.ci3.AutoSize = True
        Me.ci3.Location = New System.Drawing.Point(230, 102)
        Me.ci3.Name = "ci3"
        Me.ci3.Size = New System.Drawing.Size(13, 13)
        Me.ci3.TabIndex = 21
        Me.ci3.Text = "0"
        Me.ci3.Visible = False
        '
        'C3
        '
        Me.C3.Location = New System.Drawing.Point(275, 96)
        Me.C3.Name = "C3"
        Me.C3.Size = New System.Drawing.Size(55, 25)
        Me.C3.TabIndex = 22
        Me.C3.Text = "Cerrar"
        Me.C3.UseVisualStyleBackColor = True
        Me.C3.Visible = False
        '
        'rut3
        '
        Me.rut3.AutoSize = True
        Me.rut3.Location = New System.Drawing.Point(10, 96)
        Me.rut3.Name = "rut3"
        Me.rut3.Size = New System.Drawing.Size(0, 13)
        Me.rut3.TabIndex = 23
        Me.rut3.Text = ""
        Me.rut3.Visible = False
        '
        'np3
        '
        Me.np3.AutoSize = True
        Me.np3.Location = New System.Drawing.Point(10, 96)
        Me.np3.Name = "np3"
        Me.np3.Size = New System.Drawing.Size(0, 13)
        Me.np3.TabIndex = 24
        Me.np3.Text = ""
        Me.np3.Visible = False
        '
        'ss3
        '
        Me.ss3.AutoSize = True
        Me.ss3.Location = New System.Drawing.Point(10, 96)
        Me.ss3.Name = "ss3"
        Me.ss3.Size = New System.Drawing.Size(0, 13)
        Me.ss3.TabIndex = 25
        Me.ss3.Text = ""
        Me.ss3.Visible = False
        '
        'soft4
        '
        Me.soft4.Location = New System.Drawing.Point(10, 126)
        Me.soft4.Name = "soft4"
        Me.soft4.Size = New System.Drawing.Size(170, 25)
        Me.soft4.TabIndex = 26
        Me.soft4.Text = "soft4"
        Me.soft4.UseVisualStyleBackColor = True
        Me.soft4.Visible = False
        '
        'tp4
        '
        Me.tp4.AutoSize = True
        Me.tp4.Location = New System.Drawing.Point(185, 132)
        Me.tp4.Name = "tp4"
        Me.tp4.Size = New System.Drawing.Size(13, 13)
        Me.tp4.TabIndex = 27
        Me.tp4.Text = "0"
        Me.tp4.Visible = False
        '
        'ci4
        '
        Me.ci4.AutoSize = True
        Me.ci4.Location = New System.Drawing.Point(230, 132)
        Me.ci4.Name = "ci4"
        Me.ci4.Size = New System.Drawing.Size(13, 13)
        Me.ci4.TabIndex = 28
        Me.ci4.Text = "0"
        Me.ci4.Visible = False
        '
        'C4
        '
        Me.C4.Location = New System.Drawing.Point(275, 126)
        Me.C4.Name = "C4"
        Me.C4.Size = New System.Drawing.Size(55, 25)
        Me.C4.TabIndex = 29
        Me.C4.Text = "Cerrar"
        Me.C4.UseVisualStyleBackColor = True
        Me.C4.Visible = False
        '
        'rut4
        '
        Me.rut4.AutoSize = True
        Me.rut4.Location = New System.Drawing.Point(10, 126)
        Me.rut4.Name = "rut4"
        Me.rut4.Size = New System.Drawing.Size(0, 13)
        Me.rut4.TabIndex = 30
        Me.rut4.Text = ""
        Me.rut4.Visible = False
        '
        'np4
        '
        Me.np4.AutoSize = True
        Me.np4.Location = New System.Drawing.Point(10, 126)
        Me.np4.Name = "np4"
        Me.np4.Size = New System.Drawing.Size(0, 13)
        Me.np4.TabIndex = 31
        Me.np4.Text = ""
        Me.np4.Visible = False
        '
        'ss4
        '
        Me.ss4.AutoSize = True
        Me.ss4.Location = New System.Drawing.Point(10, 126)
        Me.ss4.Name = "ss4"
        Me.ss4.Size = New System.Drawing.Size(0, 13)
        Me.ss4.TabIndex = 32
        Me.ss4.Text = ""
        Me.ss4.Visible = False
        '
        'soft5
        '
        Me.soft5.Location = New System.Drawing.Point(10, 156)
        Me.soft5.Name = "soft5"
        Me.soft5.Size = New System.Drawing.Size(170, 25)
        Me.soft5.TabIndex = 33
        Me.soft5.Text = "soft5"
        Me.soft5.UseVisualStyleBackColor = True
        Me.soft5.Visible = False
        '
        'tp5
        '
        Me.tp5.AutoSize = True
        Me.tp5.Location = New System.Drawing.Point(185, 162)
        Me.tp5.Name = "tp5"
        Me.tp5.Size = New System.Drawing.Size(13, 13)
        Me.tp5.TabIndex = 34
        Me.tp5.Text = "0"
        Me.tp5.Visible = False
        '
        'ci5
        '
        Me.ci5.AutoSize = True
        Me.ci5.Location = New System.Drawing.Point(230, 162)
        Me.ci5.Name = "ci5"
        Me.ci5.Size = New System.Drawing.Size(13, 13)
        Me.ci5.TabIndex = 35
        Me.ci5.Text = "0"
        Me.ci5.Visible = False
        '
        'C5
        '
        Me.C5.Location = New System.Drawing.Point(275, 156)
        Me.C5.Name = "C5"
        Me.C5.Size = New System.Drawing.Size(55, 25)
        Me.C5.TabIndex = 36
        Me.C5.Text = "Cerrar"
        Me.C5.UseVisualStyleBackColor = True
        Me.C5.Visible = False
        '
        'rut5
        '
        Me.rut5.AutoSize = True
        Me.rut5.Location = New System.Drawing.Point(10, 156)
        Me.rut5.Name = "rut5"
        Me.rut5.Size = New System.Drawing.Size(0, 13)
        Me.rut5.TabIndex = 37
        Me.rut5.Text = ""
        Me.rut5.Visible = False
        '
        'np5
        '
        Me.np5.AutoSize = True
        Me.np5.Location = New System.Drawing.Point(10, 156)
        Me.np5.Name = "np5"
        Me.np5.Size = New System.Drawing.Size(0, 13)
        Me.np5.TabIndex = 38
        Me.np5.Text = ""
        Me.np5.Visible = False
        '
        'ss5
        '
        Me.ss5.AutoSize = True
        Me.ss5.Location = New System.Drawing.Point(10, 156)
        Me.ss5.Name = "ss5"
        Me.ss5.Size = New System.Drawing.Size(0, 13)
        Me.ss5.TabIndex = 39
        Me.ss5.Text = ""
        Me.ss5.Visible = False
        '
        'soft6
        '
        Me.soft6.Location = New System.Drawing.Point(10, 186)
        Me.soft6.Name = "soft6"
        Me.soft6.Size = New System.Drawing.Size(170, 25)
        Me.soft6.TabIndex = 40
        Me.soft6.Text = "soft6"
        Me.soft6.UseVisualStyleBackColor = True
        Me.soft6.Visible = False
        '
        'tp6
        '
        Me.tp6.AutoSize = True
        Me.tp6.Location = New System.Drawing.Point(185, 192)
        Me.tp6.Name = "tp6"
        Me.tp6.Size = New System.Drawing.Size(13, 13)
        Me.tp6.TabIndex = 41
        Me.tp6.Text = "0"
        Me.tp6.Visible = False
        '
        'ci6
        '
        Me.ci6.AutoSize = True
        Me.ci6.Location = New System.Drawing.Point(230, 192)
        Me.ci6.Name = "ci6"
        Me.ci6.Size = New System.Drawing.Size(13, 13)
        Me.ci6.TabIndex = 42
        Me.ci6.Text = "0"
        Me.ci6.Visible = False
        '
        'c6
        '
        Me.c6.Location = New System.Drawing.Point(275, 186)
        Me.c6.Name = "c6"
        Me.c6.Size = New System.Drawing.Size(55, 25)
        Me.c6.TabIndex = 43
        Me.c6.Text = "Cerrar"
        Me.c6.UseVisualStyleBackColor = True
        Me.c6.Visible = False
        '
        'rut6
        '
        Me.rut6.AutoSize = True
        Me.rut6.Location = New System.Drawing.Point(10, 186)
        Me.rut6.Name = "rut6"
        Me.rut6.Size = New System.Drawing.Size(0, 13)
        Me.rut6.TabIndex = 44
        Me.rut6.Text = ""
        Me.rut6.Visible = False
        '
        'np6
        '
        Me.np6.AutoSize = True
        Me.np6.Location = New System.Drawing.Point(10, 186)
        Me.np6.Name = "np6"
        Me.np6.Size = New System.Drawing.Size(0, 13)
        Me.np6.TabIndex = 45
        Me.np6.Text = ""
        Me.np6.Visible = False
        '
        'ss6
        '
        Me.ss6.AutoSize = True
        Me.ss6.Location = New System.Drawing.Point(10, 186)
        Me.ss6.Name = "ss6"
        Me.ss6.Size = New System.Drawing.Size(0, 13)
        Me.ss6.TabIndex = 46
        Me.ss6.Text = ""
        Me.ss6.Visible = False
        '
        'soft7
        '
        Me.soft7.Location = New System.Drawing.Point(10, 216)
        Me.soft7.Name = "soft7"
        Me.soft7.Size = New System.Drawing.Size(170, 25)
        Me.soft7.TabIndex = 47
        Me.soft7.Text = "soft7"
        Me.soft7.UseVisualStyleBackColor = True
        Me.soft7.Visible = False
        '
        'tp7
        '
        Me.tp7.AutoSize = True
        Me.tp7.Location = New System.Drawing.Point(185, 222)
        Me.tp7.Name = "tp7"
        Me.tp7.Size = New System.Drawing.Size(13, 13)
        Me.tp7.TabIndex = 48
        Me.tp7.Text = "0"
        Me.tp7.Visible = False
        '
        'ci7
        '
        Me.ci7.AutoSize = True
        Me.ci7.Location = New System.Drawing.Point(230, 222)
        Me.ci7.Name = "ci7"
        Me.ci7.Size = New System.Drawing.Size(13, 13)
        Me.ci7.TabIndex = 49
        Me.ci7.Text = "0"
        Me.ci7.Visible = False
        '
        'c7
        '
        Me.c7.Location = New System.Drawing.Point(275, 216)
        Me.c7.Name = "c7"
        Me.c7.Size = New System.Drawing.Size(55, 25)
        Me.c7.TabIndex = 50
        Me.c7.Text = "Cerrar"
        Me.c7.UseVisualStyleBackColor = True
        Me.c7.Visible = False
        '
        'rut7
        '
        Me.rut7.AutoSize = True
        Me.rut7.Location = New System.Drawing.Point(10, 216)
        Me.rut7.Name = "rut7"
        Me.rut7.Size = New System.Drawing.Size(0, 13)
        Me.rut7.TabIndex = 51
        Me.rut7.Text = ""
        Me.rut7.Visible = False
        '
        'np7
        '
        Me.np7.AutoSize = True
        Me.np7.Location = New System.Drawing.Point(10, 216)
        Me.np7.Name = "np7"
        Me.np7.Size = New System.Drawing.Size(0, 13)
        Me.np7.TabIndex = 52
        Me.np7.Text = ""
        Me.np7.Visible = False
        '
        'ss7
        '
        Me.ss7.AutoSize = True
        Me.ss7.Location = New System.Drawing.Point(10, 216)
        Me.ss7.Name = "ss7"
        Me.ss7.Size = New System.Drawing.Size(0, 13)
        Me.ss7.TabIndex = 53
        Me.ss7.Text = ""
        Me.ss7.Visible = False
        '
        'soft8
        '
        Me.soft8.Location = New System.Drawing.Point(10, 246)
        Me.soft8.Name = "soft8"
        Me.soft8.Size = New System.Drawing.Size(170, 25)
        Me.soft8.TabIndex = 54
        Me.soft8.Text = "soft8"
        Me.soft8.UseVisualStyleBackColor = True
        Me.soft8.Visible = False
        '
        'tp8
        '
        Me.tp8.AutoSize = True
        Me.tp8.Location = New System.Drawing.Point(185, 252)
        Me.tp8.Name = "tp8"
        Me.tp8.Size = New System.Drawing.Size(13, 13)
        Me.tp8.TabIndex = 55
        Me.tp8.Text = "0"
        Me.tp8.Visible = False
        '
        'ci8
        '
        Me.ci8.AutoSize = True
        Me.ci8.Location = New System.Drawing.Point(230, 252)
        Me.ci8.Name = "ci8"
        Me.ci8.Size = New System.Drawing.Size(13, 13)
        Me.ci8.TabIndex = 56
        Me.ci8.Text = "0"
        Me.ci8.Visible = False
        '
        'c8
        '
        Me.c8.Location = New System.Drawing.Point(275, 246)
        Me.c8.Name = "c8"
        Me.c8.Size = New System.Drawing.Size(55, 25)
        Me.c8.TabIndex = 57
        Me.c8.Text = "Cerrar"
        Me.c8.UseVisualStyleBackColor = True
        Me.c8.Visible = False
        '
        'rut8
        '
        Me.rut8.AutoSize = True
        Me.rut8.Location = New System.Drawing.Point(10, 246)
        Me.rut8.Name = "rut8"
        Me.rut8.Size = New System.Drawing.Size(0, 13)
        Me.rut8.TabIndex = 58
        Me.rut8.Text = ""
        Me.rut8.Visible = False
        '
        'np8
        '
        Me.np8.AutoSize = True
        Me.np8.Location = New System.Drawing.Point(10, 246)
        Me.np8.Name = "np8"
        Me.np8.Size = New System.Drawing.Size(0, 13)
        Me.np8.TabIndex = 59
        Me.np8.Text = ""
        Me.np8.Visible = False
        '
        'ss8
        '
        Me.ss8.AutoSize = True
        Me.ss8.Location = New System.Drawing.Point(10, 246)
        Me.ss8.Name = "ss8"
        Me.ss8.Size = New System.Drawing.Size(0, 13)
        Me.ss8.TabIndex = 60
        Me.ss8.Text = ""
        Me.ss8.Visible = False
        '
        'soft9
        '
        Me.soft9.Location = New System.Drawing.Point(345, 36)
        Me.soft9.Name = "soft9"
        Me.soft9.Size = New System.Drawing.Size(170, 25)
        Me.soft9.TabIndex = 61
        Me.soft9.Text = "soft9"
        Me.soft9.UseVisualStyleBackColor = True
        Me.soft9.Visible = False
        '
        'tp9
        '
        Me.tp9.AutoSize = True
        Me.tp9.Location = New System.Drawing.Point(520, 42)
        Me.tp9.Name = "tp9"
        Me.tp9.Size = New System.Drawing.Size(13, 13)
        Me.tp9.TabIndex = 62
        Me.tp9.Text = "0"
        Me.tp9.Visible = False
        '
        'ci9
        '
        Me.ci9.AutoSize = True
        Me.ci9.Location = New System.Drawing.Point(565, 42)
        Me.ci9.Name = "ci9"
        Me.ci9.Size = New System.Drawing.Size(13, 13)
        Me.ci9.TabIndex = 63
        Me.ci9.Text = "0"
        Me.ci9.Visible = False
        '
        'c9
        '
        Me.c9.Location = New System.Drawing.Point(610, 36)
        Me.c9.Name = "c9"
        Me.c9.Size = New System.Drawing.Size(55, 25)
        Me.c9.TabIndex = 64
        Me.c9.Text = "Cerrar"
        Me.c9.UseVisualStyleBackColor = True
        Me.c9.Visible = False
        '
        'rut9
        '
        Me.rut9.AutoSize = True
        Me.rut9.Location = New System.Drawing.Point(345, 36)
        Me.rut9.Name = "rut9"
        Me.rut9.Size = New System.Drawing.Size(0, 13)
        Me.rut9.TabIndex = 65
        Me.rut9.Text = ""
        Me.rut9.Visible = False
        '
        'np9
        '
        Me.np9.AutoSize = True
        Me.np9.Location = New System.Drawing.Point(345, 36)
        Me.np9.Name = "np9"
        Me.np9.Size = New System.Drawing.Size(0, 13)
        Me.np9.TabIndex = 66
        Me.np9.Text = ""
        Me.np9.Visible = False
        '
        'ss9
        '
        Me.ss9.AutoSize = True
        Me.ss9.Location = New System.Drawing.Point(345, 36)
        Me.ss9.Name = "ss9"
        Me.ss9.Size = New System.Drawing.Size(0, 13)
        Me.ss9.TabIndex = 67
        Me.ss9.Text = ""
        Me.ss9.Visible = False
        '
        'soft10
        '
        Me.soft10.Location = New System.Drawing.Point(345, 66)
        Me.soft10.Name = "soft10"
        Me.soft10.Size = New System.Drawing.Size(170, 25)
        Me.soft10.TabIndex = 68
        Me.soft10.Text = "soft10"
        Me.soft10.UseVisualStyleBackColor = True
        Me.soft10.Visible = False
        '
        'tp10
        '
        Me.tp10.AutoSize = True
        Me.tp10.Location = New System.Drawing.Point(520, 72)
        Me.tp10.Name = "tp10"
        Me.tp10.Size = New System.Drawing.Size(13, 13)
        Me.tp10.TabIndex = 69
        Me.tp10.Text = "0"
        Me.tp10.Visible = False
        '
        'ci10
        '
        Me.ci10.AutoSize = True
        Me.ci10.Location = New System.Drawing.Point(565, 72)
        Me.ci10.Name = "ci10"
        Me.ci10.Size = New System.Drawing.Size(13, 13)
        Me.ci10.TabIndex = 70
        Me.ci10.Text = "0"
        Me.ci10.Visible = False
        '
        'c10
        '
        Me.c10.Location = New System.Drawing.Point(610, 66)
        Me.c10.Name = "c10"
        Me.c10.Size = New System.Drawing.Size(55, 25)
        Me.c10.TabIndex = 71
        Me.c10.Text = "Cerrar"
        Me.c10.UseVisualStyleBackColor = True
        Me.c10.Visible = False
        '
        'rut10
        '
        Me.rut10.AutoSize = True
        Me.rut10.Location = New System.Drawing.Point(345, 66)
        Me.rut10.Name = "rut10"
        Me.rut10.Size = New System.Drawing.Size(0, 13)
        Me.rut10.TabIndex = 72
        Me.rut10.Text = ""
        Me.rut10.Visible = False
        '
        'np10
        '
        Me.np10.AutoSize = True
        Me.np10.Location = New System.Drawing.Point(345, 66)
        Me.np10.Name = "np10"
        Me.np10.Size = New System.Drawing.Size(0, 13)
        Me.np10.TabIndex = 73
        Me.np10.Text = ""
        Me.np10.Visible = False
        '
        'ss10
        '
        Me.ss10.AutoSize = True
        Me.ss10.Location = New System.Drawing.Point(345, 66)
        Me.ss10.Name = "ss10"
        Me.ss10.Size = New System.Drawing.Size(0, 13)
        Me.ss10.TabIndex = 74
        Me.ss10.Text = ""
        Me.ss10.Visible = False
        '
        'soft11
        '
        Me.soft11.Location = New System.Drawing.Point(345, 96)
        Me.soft11.Name = "soft11"
        Me.soft11.Size = New System.Drawing.Size(170, 25)
        Me.soft11.TabIndex = 75
        Me.soft11.Text = "soft11"
        Me.soft11.UseVisualStyleBackColor = True
        Me.soft11.Visible = False
        '
        'tp11
        '
        Me.tp11.AutoSize = True
        Me.tp11.Location = New System.Drawing.Point(520, 102)
        Me.tp11.Name = "tp11"
        Me.tp11.Size = New System.Drawing.Size(13, 13)
        Me.tp11.TabIndex = 76
        Me.tp11.Text = "0"
        Me.tp11.Visible = False
        '
        'ci11
        '
        Me.ci11.AutoSize = True
        Me.ci11.Location = New System.Drawing.Point(565, 102)
        Me.ci11.Name = "ci11"
        Me.ci11.Size = New System.Drawing.Size(13, 13)
        Me.ci11.TabIndex = 77
        Me.ci11.Text = "0"
        Me.ci11.Visible = False
        '
        'c11
        '
        Me.c11.Location = New System.Drawing.Point(610, 96)
        Me.c11.Name = "c11"
        Me.c11.Size = New System.Drawing.Size(55, 25)
        Me.c11.TabIndex = 78
        Me.c11.Text = "Cerrar"
        Me.c11.UseVisualStyleBackColor = True
        Me.c11.Visible = False
        '
        'rut11
        '
        Me.rut11.AutoSize = True
        Me.rut11.Location = New System.Drawing.Point(345, 96)
        Me.rut11.Name = "rut11"
        Me.rut11.Size = New System.Drawing.Size(0, 13)
        Me.rut11.TabIndex = 79
        Me.rut11.Text = ""
        Me.rut11.Visible = False
        '
        'np11
        '
        Me.np11.AutoSize = True
        Me.np11.Location = New System.Drawing.Point(345, 96)
        Me.np11.Name = "np11"
        Me.np11.Size = New System.Drawing.Size(0, 13)
        Me.np11.TabIndex = 80
        Me.np11.Text = ""
        Me.np11.Visible = False
        '
        'ss11
        '
        Me.ss11.AutoSize = True
        Me.ss11.Location = New System.Drawing.Point(345, 96)
        Me.ss11.Name = "ss11"
        Me.ss11.Size = New System.Drawing.Size(0, 13)
        Me.ss11.TabIndex = 81
        Me.ss11.Text = ""
        Me.ss11.Visible = False
        '
        'soft12
        '
        Me.soft12.Location = New System.Drawing.Point(345, 126)
        Me.soft12.Name = "soft12"
        Me.soft12.Size = New System.Drawing.Size(170, 25)
        Me.soft12.TabIndex = 82
        Me.soft12.Text = "soft12"
        Me.soft12.UseVisualStyleBackColor = True
        Me.soft12.Visible = False
        '
        'tp12
        '
        Me.tp12.AutoSize = True
        Me.tp12.Location = New System.Drawing.Point(520, 132)
        Me.tp12.Name = "tp12"
        Me.tp12.Size = New System.Drawing.Size(13, 13)
        Me.tp12.TabIndex = 83
        Me.tp12.Text = "0"
        Me.tp12.Visible = False
        '
        'ci12
        '
        Me.ci12.AutoSize = True
        Me.ci12.Location = New System.Drawing.Point(565, 132)
        Me.ci12.Name = "ci12"
        Me.ci12.Size = New System.Drawing.Size(13, 13)
        Me.ci12.TabIndex = 84
        Me.ci12.Text = "0"
        Me.ci12.Visible = False
        '
        'c12
        '
        Me.c12.Location = New System.Drawing.Point(610, 126)
        Me.c12.Name = "c12"
        Me.c12.Size = New System.Drawing.Size(55, 25)
        Me.c12.TabIndex = 85
        Me.c12.Text = "Cerrar"
        Me.c12.UseVisualStyleBackColor = True
        Me.c12.Visible = False
        '
        'rut12
        '
        Me.rut12.AutoSize = True
        Me.rut12.Location = New System.Drawing.Point(345, 126)
        Me.rut12.Name = "rut12"
        Me.rut12.Size = New System.Drawing.Size(0, 13)
        Me.rut12.TabIndex = 86
        Me.rut12.Text = ""
        Me.rut12.Visible = False
        '
        'np12
        '
        Me.np12.AutoSize = True
        Me.np12.Location = New System.Drawing.Point(345, 126)
        Me.np12.Name = "np12"
        Me.np12.Size = New System.Drawing.Size(0, 13)
        Me.np12.TabIndex = 87
        Me.np12.Text = ""
        Me.np12.Visible = False
        '
        'ss12
        '
        Me.ss12.AutoSize = True
        Me.ss12.Location = New System.Drawing.Point(345, 126)
        Me.ss12.Name = "ss12"
        Me.ss12.Size = New System.Drawing.Size(0, 13)
        Me.ss12.TabIndex = 88
        Me.ss12.Text = ""
        Me.ss12.Visible = False
        '
        'soft13
        '
        Me.soft13.Location = New System.Drawing.Point(345, 156)
        Me.soft13.Name = "soft13"
        Me.soft13.Size = New System.Drawing.Size(170, 25)
        Me.soft13.TabIndex = 89
        Me.soft13.Text = "soft13"
        Me.soft13.UseVisualStyleBackColor = True
        Me.soft13.Visible = False
        '
        'tp13
        '
        Me.tp13.AutoSize = True
        Me.tp13.Location = New System.Drawing.Point(520, 162)
        Me.tp13.Name = "tp13"
        Me.tp13.Size = New System.Drawing.Size(13, 13)
        Me.tp13.TabIndex = 90
        Me.tp13.Text = "0"
        Me.tp13.Visible = False
        '
        'ci13
        '
        Me.ci13.AutoSize = True
        Me.ci13.Location = New System.Drawing.Point(565, 162)
        Me.ci13.Name = "ci13"
        Me.ci13.Size = New System.Drawing.Size(13, 13)
        Me.ci13.TabIndex = 91
        Me.ci13.Text = "0"
        Me.ci13.Visible = False
        '
        'c13
        '
        Me.c13.Location = New System.Drawing.Point(610, 156)
        Me.c13.Name = "c13"
        Me.c13.Size = New System.Drawing.Size(55, 25)
        Me.c13.TabIndex = 92
        Me.c13.Text = "Cerrar"
        Me.c13.UseVisualStyleBackColor = True
        Me.c13.Visible = False
        '
        'rut13
        '
        Me.rut13.AutoSize = True
        Me.rut13.Location = New System.Drawing.Point(345, 156)
        Me.rut13.Name = "rut13"
        Me.rut13.Size = New System.Drawing.Size(0, 13)
        Me.rut13.TabIndex = 93
        Me.rut13.Text = ""
        Me.rut13.Visible = False
        '
        'np13
        '
        Me.np13.AutoSize = True
        Me.np13.Location = New System.Drawing.Point(345, 156)
        Me.np13.Name = "np13"
        Me.np13.Size = New System.Drawing.Size(0, 13)
        Me.np13.TabIndex = 94
        Me.np13.Text = ""
        Me.np13.Visible = False
        '
        'ss13
        '
        Me.ss13.AutoSize = True
        Me.ss13.Location = New System.Drawing.Point(345, 156)
        Me.ss13.Name = "ss13"
        Me.ss13.Size = New System.Drawing.Size(0, 13)
        Me.ss13.TabIndex = 95
        Me.ss13.Text = ""
        Me.ss13.Visible = False
        '
        'soft14
        '
        Me.soft14.Location = New System.Drawing.Point(345, 186)
        Me.soft14.Name = "soft14"
        Me.soft14.Size = New System.Drawing.Size(170, 25)
        Me.soft14.TabIndex = 96
        Me.soft14.Text = "soft14"
        Me.soft14.UseVisualStyleBackColor = True
        Me.soft14.Visible = False
        '
        'tp14
        '
        Me.tp14.AutoSize = True
        Me.tp14.Location = New System.Drawing.Point(520, 192)
        Me.tp14.Name = "tp14"
        Me.tp14.Size = New System.Drawing.Size(13, 13)
        Me.tp14.TabIndex = 97
        Me.tp14.Text = "0"
        Me.tp14.Visible = False
        '
        'ci14
        '
        Me.ci14.AutoSize = True
        Me.ci14.Location = New System.Drawing.Point(565, 192)
        Me.ci14.Name = "ci14"
        Me.ci14.Size = New System.Drawing.Size(13, 13)
        Me.ci14.TabIndex = 98
        Me.ci14.Text = "0"
        Me.ci14.Visible = False
        '
        'c14
        '
        Me.c14.Location = New System.Drawing.Point(610, 186)
        Me.c14.Name = "c14"
        Me.c14.Size = New System.Drawing.Size(55, 25)
        Me.c14.TabIndex = 99
        Me.c14.Text = "Cerrar"
        Me.c14.UseVisualStyleBackColor = True
        Me.c14.Visible = False
        '
        'rut14
        '
        Me.rut14.AutoSize = True
        Me.rut14.Location = New System.Drawing.Point(345, 186)
        Me.rut14.Name = "rut14"
        Me.rut14.Size = New System.Drawing.Size(0, 13)
        Me.rut14.TabIndex = 100
        Me.rut14.Text = ""
        Me.rut14.Visible = False
        '
        'np14
        '
        Me.np14.AutoSize = True
        Me.np14.Location = New System.Drawing.Point(345, 186)
        Me.np14.Name = "np14"
        Me.np14.Size = New System.Drawing.Size(0, 13)
        Me.np14.TabIndex = 101
        Me.np14.Text = ""
        Me.np14.Visible = False
        '
        'ss14
        '
        Me.ss14.AutoSize = True
        Me.ss14.Location = New System.Drawing.Point(345, 186)
        Me.ss14.Name = "ss14"
        Me.ss14.Size = New System.Drawing.Size(0, 13)
        Me.ss14.TabIndex = 102
        Me.ss14.Text = ""
        Me.ss14.Visible = False
        '
        'soft15
        '
        Me.soft15.Location = New System.Drawing.Point(345, 216)
        Me.soft15.Name = "soft15"
        Me.soft15.Size = New System.Drawing.Size(170, 25)
        Me.soft15.TabIndex = 103
        Me.soft15.Text = "soft15"
        Me.soft15.UseVisualStyleBackColor = True
        Me.soft15.Visible = False
        '
        'tp15
        '
        Me.tp15.AutoSize = True
        Me.tp15.Location = New System.Drawing.Point(520, 222)
        Me.tp15.Name = "tp15"
        Me.tp15.Size = New System.Drawing.Size(13, 13)
        Me.tp15.TabIndex = 104
        Me.tp15.Text = "0"
        Me.tp15.Visible = False
        '
        'ci15
        '
        Me.ci15.AutoSize = True
        Me.ci15.Location = New System.Drawing.Point(565, 222)
        Me.ci15.Name = "ci15"
        Me.ci15.Size = New System.Drawing.Size(13, 13)
        Me.ci15.TabIndex = 105
        Me.ci15.Text = "0"
        Me.ci15.Visible = False
        '
        'c15
        '
        Me.c15.Location = New System.Drawing.Point(610, 216)
        Me.c15.Name = "c15"
        Me.c15.Size = New System.Drawing.Size(55, 25)
        Me.c15.TabIndex = 106
        Me.c15.Text = "Cerrar"
        Me.c15.UseVisualStyleBackColor = True
        Me.c15.Visible = False
        '
        'rut15
        '
        Me.rut15.AutoSize = True
        Me.rut15.Location = New System.Drawing.Point(345, 216)
        Me.rut15.Name = "rut15"
        Me.rut15.Size = New System.Drawing.Size(0, 13)
        Me.rut15.TabIndex = 107
        Me.rut15.Text = ""
        Me.rut15.Visible = False
        '
        'np15
        '
        Me.np15.AutoSize = True
        Me.np15.Location = New System.Drawing.Point(345, 216)
        Me.np15.Name = "np15"
        Me.np15.Size = New System.Drawing.Size(0, 13)
        Me.np15.TabIndex = 108
        Me.np15.Text = ""
        Me.np15.Visible = False
        '
        'ss15
        '
        Me.ss15.AutoSize = True
        Me.ss15.Location = New System.Drawing.Point(345, 216)
        Me.ss15.Name = "ss15"
        Me.ss15.Size = New System.Drawing.Size(0, 13)
        Me.ss15.TabIndex = 109
        Me.ss15.Text = ""
        Me.ss15.Visible = False
        '
        'soft16
        '
        Me.soft16.Location = New System.Drawing.Point(345, 246)
        Me.soft16.Name = "soft16"
        Me.soft16.Size = New System.Drawing.Size(170, 25)
        Me.soft16.TabIndex = 110
        Me.soft16.Text = "soft16"
        Me.soft16.UseVisualStyleBackColor = True
        Me.soft16.Visible = False
        '
        'tp16
        '
        Me.tp16.AutoSize = True
        Me.tp16.Location = New System.Drawing.Point(520, 252)
        Me.tp16.Name = "tp16"
        Me.tp16.Size = New System.Drawing.Size(13, 13)
        Me.tp16.TabIndex = 111
        Me.tp16.Text = "0"
        Me.tp16.Visible = False
        '
        'ci16
        '
        Me.ci16.AutoSize = True
        Me.ci16.Location = New System.Drawing.Point(565, 252)
        Me.ci16.Name = "ci16"
        Me.ci16.Size = New System.Drawing.Size(13, 13)
        Me.ci16.TabIndex = 112
        Me.ci16.Text = "0"
        Me.ci16.Visible = False
        '
        'c16
        '
        Me.c16.Location = New System.Drawing.Point(610, 246)
        Me.c16.Name = "c16"
        Me.c16.Size = New System.Drawing.Size(55, 25)
        Me.c16.TabIndex = 113
        Me.c16.Text = "Cerrar"
        Me.c16.UseVisualStyleBackColor = True
        Me.c16.Visible = False
        '
        'rut16
        '
        Me.rut16.AutoSize = True
        Me.rut16.Location = New System.Drawing.Point(345, 246)
        Me.rut16.Name = "rut16"
        Me.rut16.Size = New System.Drawing.Size(0, 13)
        Me.rut16.TabIndex = 114
        Me.rut16.Text = ""
        Me.rut16.Visible = False
        '
        'np16
        '
        Me.np16.AutoSize = True
        Me.np16.Location = New System.Drawing.Point(345, 246)
        Me.np16.Name = "np16"
        Me.np16.Size = New System.Drawing.Size(0, 13)
        Me.np16.TabIndex = 115
        Me.np16.Text = ""
        Me.np16.Visible = False
        '
        'ss16
        '
        Me.ss16.AutoSize = True
        Me.ss16.Location = New System.Drawing.Point(345, 246)
        Me.ss16.Name = "ss16"
        Me.ss16.Size = New System.Drawing.Size(0, 13)
        Me.ss16.TabIndex = 116
        Me.ss16.Text = ""
        Me.ss16.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 282)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 117
        Me.Label14.Text = "--"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(580, 277)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(80, 23)
        Me.Button13.TabIndex = 118
        Me.Button13.Text = "Button13"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.nserie)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.la_ID_IAD)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.est_Asis)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.f_hasta_Asis)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.ultima_version_Autorizada)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.comen_asis)
        Me.GroupBox5.Controls.Add(Me.asis_si)
        Me.GroupBox5.Controls.Add(Me.asis_no)
        Me.GroupBox5.Controls.Add(Me.asis_cuidado)
        Me.GroupBox5.Controls.Add(Me.asis_nose)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 565)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(670, 148)
        Me.GroupBox5.TabIndex = 32
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Informacion y Asistencia"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Nº Serie:"
        '
        'nserie
        '
        Me.nserie.AutoSize = True
        Me.nserie.Location = New System.Drawing.Point(160, 22)
        Me.nserie.Name = "nserie"
        Me.nserie.Size = New System.Drawing.Size(13, 13)
        Me.nserie.TabIndex = 1
        Me.nserie.Text = "--"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(330, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(42, 13)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "ID IAD:"
        '
        'la_ID_IAD
        '
        Me.la_ID_IAD.AutoSize = True
        Me.la_ID_IAD.Location = New System.Drawing.Point(480, 22)
        Me.la_ID_IAD.Name = "la_ID_IAD"
        Me.la_ID_IAD.Size = New System.Drawing.Size(13, 13)
        Me.la_ID_IAD.TabIndex = 3
        Me.la_ID_IAD.Text = "--"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 44)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(114, 13)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Asistencia Tecnica:"
        '
        'est_Asis
        '
        Me.est_Asis.AutoSize = True
        Me.est_Asis.Location = New System.Drawing.Point(160, 44)
        Me.est_Asis.Name = "est_Asis"
        Me.est_Asis.Size = New System.Drawing.Size(13, 13)
        Me.est_Asis.TabIndex = 5
        Me.est_Asis.Text = "--"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(330, 44)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(102, 13)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "Asistencia hasta:"
        '
        'f_hasta_Asis
        '
        Me.f_hasta_Asis.AutoSize = True
        Me.f_hasta_Asis.Location = New System.Drawing.Point(480, 44)
        Me.f_hasta_Asis.Name = "f_hasta_Asis"
        Me.f_hasta_Asis.Size = New System.Drawing.Size(13, 13)
        Me.f_hasta_Asis.TabIndex = 7
        Me.f_hasta_Asis.Text = "--"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 66)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(156, 13)
        Me.Label28.TabIndex = 8
        Me.Label28.Text = "Ultima version autorizada:"
        '
        'ultima_version_Autorizada
        '
        Me.ultima_version_Autorizada.AutoSize = True
        Me.ultima_version_Autorizada.Location = New System.Drawing.Point(160, 66)
        Me.ultima_version_Autorizada.Name = "ultima_version_Autorizada"
        Me.ultima_version_Autorizada.Size = New System.Drawing.Size(13, 13)
        Me.ultima_version_Autorizada.TabIndex = 9
        Me.ultima_version_Autorizada.Text = "--"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(10, 88)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(63, 13)
        Me.Label31.TabIndex = 10
        Me.Label31.Text = "Comentario:"
        '
        'comen_asis
        '
        Me.comen_asis.Location = New System.Drawing.Point(160, 88)
        Me.comen_asis.Name = "comen_asis"
        Me.comen_asis.Size = New System.Drawing.Size(440, 50)
        Me.comen_asis.TabIndex = 11
        Me.comen_asis.Text = "--"
        '
        'asis_si
        '
        Me.asis_si.Location = New System.Drawing.Point(615, 20)
        Me.asis_si.Name = "asis_si"
        Me.asis_si.Size = New System.Drawing.Size(45, 45)
        Me.asis_si.TabIndex = 12
        Me.asis_si.TabStop = False
        Me.asis_si.Visible = False
        '
        'asis_no
        '
        Me.asis_no.Location = New System.Drawing.Point(615, 20)
        Me.asis_no.Name = "asis_no"
        Me.asis_no.Size = New System.Drawing.Size(45, 45)
        Me.asis_no.TabIndex = 13
        Me.asis_no.TabStop = False
        Me.asis_no.Visible = False
        '
        'asis_cuidado
        '
        Me.asis_cuidado.Location = New System.Drawing.Point(615, 20)
        Me.asis_cuidado.Name = "asis_cuidado"
        Me.asis_cuidado.Size = New System.Drawing.Size(45, 45)
        Me.asis_cuidado.TabIndex = 14
        Me.asis_cuidado.TabStop = False
        Me.asis_cuidado.Visible = False
        '
        'asis_nose
        '
        Me.asis_nose.Location = New System.Drawing.Point(615, 20)
        Me.asis_nose.Name = "asis_nose"
        Me.asis_nose.Size = New System.Drawing.Size(45, 45)
        Me.asis_nose.TabIndex = 15
        Me.asis_nose.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button6)
        Me.GroupBox6.Controls.Add(Me.Button7)
        Me.GroupBox6.Controls.Add(Me.Button11)
        Me.GroupBox6.Controls.Add(Me.Button10)
        Me.GroupBox6.Controls.Add(Me.Button8)
        Me.GroupBox6.Controls.Add(Me.Button9)
        Me.GroupBox6.Controls.Add(Me.CheckBox1)
        Me.GroupBox6.Controls.Add(Me.CheckBox3)
        Me.GroupBox6.Controls.Add(Me.CheckBox2)
        Me.GroupBox6.Controls.Add(Me.ComboBox1)
        Me.GroupBox6.Controls.Add(Me.Button12)
        Me.GroupBox6.Controls.Add(Me.ComboBox2)
        Me.GroupBox6.Location = New System.Drawing.Point(690, 285)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(322, 222)
        Me.GroupBox6.TabIndex = 33
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Control del Sistema"
        Me.GroupBox6.Visible = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(10, 18)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(148, 28)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "Desactivar Adm. de Tareas"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(162, 18)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(148, 28)
        Me.Button7.TabIndex = 1
        Me.Button7.Text = "Activar Adm. de Tareas"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(10, 50)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(148, 28)
        Me.Button11.TabIndex = 2
        Me.Button11.Text = "Bloquear Explorer"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(162, 50)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(148, 28)
        Me.Button10.TabIndex = 3
        Me.Button10.Text = "Restaurar Explorer"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(10, 82)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(148, 28)
        Me.Button8.TabIndex = 4
        Me.Button8.Text = "Iniciar con Windows"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(162, 82)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(148, 28)
        Me.Button9.TabIndex = 5
        Me.Button9.Text = "No Iniciar con Windows"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(10, 116)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(77, 17)
        Me.CheckBox1.TabIndex = 6
        Me.CheckBox1.Text = "Hamster II"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(162, 116)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(64, 17)
        Me.CheckBox3.TabIndex = 7
        Me.CheckBox3.Text = "Servicio"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(10, 139)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox2.TabIndex = 8
        Me.CheckBox2.Text = "Desactivar Ctrl+Alt+Supr"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(10, 164)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox1.TabIndex = 9
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(215, 163)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(95, 23)
        Me.Button12.TabIndex = 10
        Me.Button12.Text = "Ver Ventanas"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(10, 192)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox2.TabIndex = 11
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Button16)
        Me.GroupBox8.Controls.Add(Me.Button17)
        Me.GroupBox8.Controls.Add(Me.Button18)
        Me.GroupBox8.Controls.Add(Me.Button19)
        Me.GroupBox8.Controls.Add(Me.Button20)
        Me.GroupBox8.Controls.Add(Me.Button21)
        Me.GroupBox8.Controls.Add(Me.Button22)
        Me.GroupBox8.Controls.Add(Me.Button23)
        Me.GroupBox8.Controls.Add(Me.Button24)
        Me.GroupBox8.Controls.Add(Me.Button25)
        Me.GroupBox8.Controls.Add(Me.Button14)
        Me.GroupBox8.Controls.Add(Me.Button15)
        Me.GroupBox8.Controls.Add(Me.Button26)
        Me.GroupBox8.Location = New System.Drawing.Point(690, 512)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(322, 118)
        Me.GroupBox8.TabIndex = 34
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Administracion"
        Me.GroupBox8.Visible = False
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(8, 18)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(75, 22)
        Me.Button16.TabIndex = 0
        Me.Button16.Text = "Button16"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(86, 18)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(75, 22)
        Me.Button17.TabIndex = 1
        Me.Button17.Text = "Button17"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(164, 18)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(75, 22)
        Me.Button18.TabIndex = 2
        Me.Button18.Text = "Button18"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(242, 18)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(75, 22)
        Me.Button19.TabIndex = 3
        Me.Button19.Text = "Button19"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(8, 42)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(75, 22)
        Me.Button20.TabIndex = 4
        Me.Button20.Text = "Button20"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(86, 42)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(75, 22)
        Me.Button21.TabIndex = 5
        Me.Button21.Text = "Button21"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(164, 42)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(75, 22)
        Me.Button22.TabIndex = 6
        Me.Button22.Text = "Button22"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(242, 42)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(75, 22)
        Me.Button23.TabIndex = 7
        Me.Button23.Text = "Button23"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(8, 66)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(75, 22)
        Me.Button24.TabIndex = 8
        Me.Button24.Text = "Button24"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(86, 66)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(75, 22)
        Me.Button25.TabIndex = 9
        Me.Button25.Text = "Button25"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(164, 66)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(75, 22)
        Me.Button14.TabIndex = 10
        Me.Button14.Text = "Button14"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(242, 66)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(75, 22)
        Me.Button15.TabIndex = 11
        Me.Button15.Text = "Button15"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(8, 90)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(75, 22)
        Me.Button26.TabIndex = 12
        Me.Button26.Text = "Button26"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ListBox1)
        Me.Panel4.Location = New System.Drawing.Point(690, 635)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(322, 78)
        Me.Panel4.TabIndex = 35
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(0, 0)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(322, 69)
        Me.ListBox1.TabIndex = 0
        '
        'server
        '
        Me.server.Location = New System.Drawing.Point(466, 86)
        Me.server.Name = "server"
        Me.server.Size = New System.Drawing.Size(100, 20)
        Me.server.TabIndex = 36
        Me.server.Visible = False
        '
        'password
        '
        Me.password.Location = New System.Drawing.Point(466, 86)
        Me.password.Name = "password"
        Me.password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.password.Size = New System.Drawing.Size(100, 20)
        Me.password.TabIndex = 37
        Me.password.Visible = False
        '
        'ruta_huellas
        '
        Me.ruta_huellas.Location = New System.Drawing.Point(466, 86)
        Me.ruta_huellas.Name = "ruta_huellas"
        Me.ruta_huellas.Size = New System.Drawing.Size(100, 20)
        Me.ruta_huellas.TabIndex = 38
        Me.ruta_huellas.Visible = False
        '
        'pass_Ad
        '
        Me.pass_Ad.Location = New System.Drawing.Point(466, 86)
        Me.pass_Ad.Name = "pass_Ad"
        Me.pass_Ad.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pass_Ad.Size = New System.Drawing.Size(100, 20)
        Me.pass_Ad.TabIndex = 39
        Me.pass_Ad.Visible = False
        '
        'pass_usu
        '
        Me.pass_usu.Location = New System.Drawing.Point(466, 86)
        Me.pass_usu.Name = "pass_usu"
        Me.pass_usu.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pass_usu.Size = New System.Drawing.Size(100, 20)
        Me.pass_usu.TabIndex = 40
        Me.pass_usu.Visible = False
        '
        'usuario_simpel
        '
        Me.usuario_simpel.AutoSize = True
        Me.usuario_simpel.Location = New System.Drawing.Point(466, 86)
        Me.usuario_simpel.Name = "usuario_simpel"
        Me.usuario_simpel.Size = New System.Drawing.Size(13, 13)
        Me.usuario_simpel.TabIndex = 41
        Me.usuario_simpel.Text = ""
        Me.usuario_simpel.Visible = False
        '
        'password_simpel
        '
        Me.password_simpel.AutoSize = True
        Me.password_simpel.Location = New System.Drawing.Point(466, 86)
        Me.password_simpel.Name = "password_simpel"
        Me.password_simpel.Size = New System.Drawing.Size(13, 13)
        Me.password_simpel.TabIndex = 42
        Me.password_simpel.Text = ""
        Me.password_simpel.Visible = False
        '
        'seg_ses
        '
        Me.seg_ses.AutoSize = True
        Me.seg_ses.Location = New System.Drawing.Point(466, 86)
        Me.seg_ses.Name = "seg_ses"
        Me.seg_ses.Size = New System.Drawing.Size(13, 13)
        Me.seg_ses.TabIndex = 43
        Me.seg_ses.Text = "0"
        Me.seg_ses.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 1000
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'Timer5
        '
        Me.Timer5.Interval = 1000
        '
        'Timer6
        '
        Me.Timer6.Interval = 1000
        '
        'Timer7
        '
        Me.Timer7.Interval = 1000
        '
        'Timer8
        '
        Me.Timer8.Interval = 1000
        '
        'Timer9
        '
        Me.Timer9.Interval = 1000
        '
        'Timer10
        '
        Me.Timer10.Interval = 1000
        '
        'Timer11
        '
        Me.Timer11.Interval = 1000
        '
        'Timer12
        '
        Me.Timer12.Interval = 1000
        '
        'Timer13
        '
        Me.Timer13.Interval = 1000
        '
        'Timer14
        '
        Me.Timer14.Interval = 1000
        '
        'Timer15
        '
        Me.Timer15.Interval = 1000
        '
        'Timer16
        '
        Me.Timer16.Interval = 1000
        '
        'Timer17
        '
        Me.Timer17.Interval = 1000
        '
        'Timer18
        '
        Me.Timer18.Interval = 1000
        '
        'Timer19
        '
        Me.Timer19.Interval = 1000
        '
        'Timer20
        '
        Me.Timer20.Interval = 1000
        '
        'Timer21
        '
        Me.Timer21.Interval = 1000
        '
        'Timer22
        '
        Me.Timer22.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 740)
        Me.Controls.Add(Me.seg_ses)
        Me.Controls.Add(Me.password_simpel)
        Me.Controls.Add(Me.usuario_simpel)
        Me.Controls.Add(Me.pass_usu)
        Me.Controls.Add(Me.pass_Ad)
        Me.Controls.Add(Me.ruta_huellas)
        Me.Controls.Add(Me.password)
        Me.Controls.Add(Me.server)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.accion)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.PB1)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.PB2)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.checkbd)
        Me.Controls.Add(Me.ver)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.P_Act)
        Me.Controls.Add(Me.seg_rest_Se)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RENBELIX"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.P_Act.ResumeLayout(False)
        Me.P_Act.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.asis_cuidado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.asis_no, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.asis_si, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.asis_nose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
