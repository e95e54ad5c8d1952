Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalirYCerrarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalirYReiniciarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsuariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AltaDeUsuarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadoDeUsuariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComprobacionDeHuellasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepartamentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepartametosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeccionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FichajesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FicharToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadoDeFichaesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadoDeFichajesEmparejadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadoDeFichajesTotalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmpleadosTrabajandoActualmenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncidenciasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistrarIncidenciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TiposDeIncidenciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadoDeIncidenciasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmpleadosEnIncidenciaAcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HorariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuevoHorarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadoDeHorariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BaseDeDatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CrearBaseDeDatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElimiarBaseDeDatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfiguracionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfiguracionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoftwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerConsolaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IdiomaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EspañolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InglesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcercaDeDCPRetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AyudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcercaDeDCPRetailToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistrarDCPRetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RestaurarDCPRetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarcarFichajeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarcarIncidenciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.est_Sis = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.hora = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent2 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent3 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent4 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent5 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent6 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent7 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent8 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent9 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent10 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent11 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent12 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent13 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent14 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent15 = New System.Windows.Forms.ToolStripSplitButton()
        Me.vent16 = New System.Windows.Forms.ToolStripSplitButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textcompro = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textcompro2 = New System.Windows.Forms.TextBox()
        Me.ok = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.seg_rest_Se = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.id = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Rb1 = New System.Windows.Forms.RadioButton()
        Me.Rb2 = New System.Windows.Forms.RadioButton()
        Me.pass_usu_Ad = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pwa1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pwa2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pwy1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.pwu2 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.pbd = New System.Windows.Forms.Panel()
        Me.checkbd = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ver = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.nserie = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.soft1 = New System.Windows.Forms.Button()
        Me.C1 = New System.Windows.Forms.Button()
        Me.ci1 = New System.Windows.Forms.Label()
        Me.soft2 = New System.Windows.Forms.Button()
        Me.C2 = New System.Windows.Forms.Button()
        Me.ci2 = New System.Windows.Forms.Label()
        Me.soft3 = New System.Windows.Forms.Button()
        Me.C3 = New System.Windows.Forms.Button()
        Me.ci3 = New System.Windows.Forms.Label()
        Me.soft4 = New System.Windows.Forms.Button()
        Me.C4 = New System.Windows.Forms.Button()
        Me.ci4 = New System.Windows.Forms.Label()
        Me.soft5 = New System.Windows.Forms.Button()
        Me.C5 = New System.Windows.Forms.Button()
        Me.ci5 = New System.Windows.Forms.Label()
        Me.soft6 = New System.Windows.Forms.Button()
        Me.c6 = New System.Windows.Forms.Button()
        Me.ci6 = New System.Windows.Forms.Label()
        Me.soft7 = New System.Windows.Forms.Button()
        Me.c7 = New System.Windows.Forms.Button()
        Me.ci7 = New System.Windows.Forms.Label()
        Me.soft8 = New System.Windows.Forms.Button()
        Me.c8 = New System.Windows.Forms.Button()
        Me.ci8 = New System.Windows.Forms.Label()
        Me.soft9 = New System.Windows.Forms.Button()
        Me.c9 = New System.Windows.Forms.Button()
        Me.ci9 = New System.Windows.Forms.Label()
        Me.soft10 = New System.Windows.Forms.Button()
        Me.c10 = New System.Windows.Forms.Button()
        Me.ci10 = New System.Windows.Forms.Label()
        Me.soft11 = New System.Windows.Forms.Button()
        Me.c11 = New System.Windows.Forms.Button()
        Me.ci11 = New System.Windows.Forms.Label()
        Me.soft12 = New System.Windows.Forms.Button()
        Me.c12 = New System.Windows.Forms.Button()
        Me.ci12 = New System.Windows.Forms.Label()
        Me.soft13 = New System.Windows.Forms.Button()
        Me.c13 = New System.Windows.Forms.Button()
        Me.ci13 = New System.Windows.Forms.Label()
        Me.soft14 = New System.Windows.Forms.Button()
        Me.c14 = New System.Windows.Forms.Button()
        Me.ci14 = New System.Windows.Forms.Label()
        Me.soft15 = New System.Windows.Forms.Button()
        Me.c15 = New System.Windows.Forms.Button()
        Me.ci15 = New System.Windows.Forms.Label()
        Me.soft16 = New System.Windows.Forms.Button()
        Me.c16 = New System.Windows.Forms.Button()
        Me.ci16 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.UIDText = New System.Windows.Forms.TextBox()
        Me.ATRText = New System.Windows.Forms.TextBox()
        Me.CardNameText = New System.Windows.Forms.TextBox()
        Me.OutPutList = New System.Windows.Forms.ListBox()
        Me.ReaderList = New System.Windows.Forms.ListBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.PB2 = New System.Windows.Forms.ProgressBar()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PB1 = New System.Windows.Forms.ProgressBar()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.asis_si = New System.Windows.Forms.PictureBox()
        Me.asis_no = New System.Windows.Forms.PictureBox()
        Me.asis_cuidado = New System.Windows.Forms.PictureBox()
        Me.asis_nose = New System.Windows.Forms.PictureBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.est_Asis = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.f_hasta_Asis = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ultima_version_Autorizada = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.la_ID_IAD = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.comen_asis = New System.Windows.Forms.Label()
        Me.iad = New System.Windows.Forms.Label()
        Me.iadok = New System.Windows.Forms.Label()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.aviso_msg_iad = New System.Windows.Forms.Label()
        Me.msgIAD = New System.Windows.Forms.Label()
        Me.server = New System.Windows.Forms.TextBox()
        Me.password = New System.Windows.Forms.TextBox()
        Me.ruta_huellas = New System.Windows.Forms.TextBox()
        Me.pass_Ad = New System.Windows.Forms.TextBox()
        Me.pass_usu = New System.Windows.Forms.TextBox()
        Me.seg_ses = New System.Windows.Forms.Label()
        Me.accion = New System.Windows.Forms.Label()
        Me.usuario_simpel = New System.Windows.Forms.Label()
        Me.password_simpel = New System.Windows.Forms.Label()
        Me.rut1 = New System.Windows.Forms.Label()
        Me.rut2 = New System.Windows.Forms.Label()
        Me.rut3 = New System.Windows.Forms.Label()
        Me.rut4 = New System.Windows.Forms.Label()
        Me.rut5 = New System.Windows.Forms.Label()
        Me.rut6 = New System.Windows.Forms.Label()
        Me.rut7 = New System.Windows.Forms.Label()
        Me.rut8 = New System.Windows.Forms.Label()
        Me.rut9 = New System.Windows.Forms.Label()
        Me.rut10 = New System.Windows.Forms.Label()
        Me.rut11 = New System.Windows.Forms.Label()
        Me.rut12 = New System.Windows.Forms.Label()
        Me.rut13 = New System.Windows.Forms.Label()
        Me.rut14 = New System.Windows.Forms.Label()
        Me.rut15 = New System.Windows.Forms.Label()
        Me.rut16 = New System.Windows.Forms.Label()
        Me.np1 = New System.Windows.Forms.Label()
        Me.np2 = New System.Windows.Forms.Label()
        Me.np3 = New System.Windows.Forms.Label()
        Me.np4 = New System.Windows.Forms.Label()
        Me.np5 = New System.Windows.Forms.Label()
        Me.np6 = New System.Windows.Forms.Label()
        Me.np7 = New System.Windows.Forms.Label()
        Me.np8 = New System.Windows.Forms.Label()
        Me.np9 = New System.Windows.Forms.Label()
        Me.np10 = New System.Windows.Forms.Label()
        Me.np11 = New System.Windows.Forms.Label()
        Me.np12 = New System.Windows.Forms.Label()
        Me.np13 = New System.Windows.Forms.Label()
        Me.np14 = New System.Windows.Forms.Label()
        Me.np15 = New System.Windows.Forms.Label()
        Me.np16 = New System.Windows.Forms.Label()
        Me.tp1 = New System.Windows.Forms.Label()
        Me.tp2 = New System.Windows.Forms.Label()
        Me.tp3 = New System.Windows.Forms.Label()
        Me.tp4 = New System.Windows.Forms.Label()
        Me.tp5 = New System.Windows.Forms.Label()
        Me.tp6 = New System.Windows.Forms.Label()
        Me.tp7 = New System.Windows.Forms.Label()
        Me.tp8 = New System.Windows.Forms.Label()
        Me.tp9 = New System.Windows.Forms.Label()
        Me.tp10 = New System.Windows.Forms.Label()
        Me.tp11 = New System.Windows.Forms.Label()
        Me.tp12 = New System.Windows.Forms.Label()
        Me.tp13 = New System.Windows.Forms.Label()
        Me.tp14 = New System.Windows.Forms.Label()
        Me.tp15 = New System.Windows.Forms.Label()
        Me.tp16 = New System.Windows.Forms.Label()
        Me.ss1 = New System.Windows.Forms.Label()
        Me.ss2 = New System.Windows.Forms.Label()
        Me.ss3 = New System.Windows.Forms.Label()
        Me.ss4 = New System.Windows.Forms.Label()
        Me.ss5 = New System.Windows.Forms.Label()
        Me.ss6 = New System.Windows.Forms.Label()
        Me.ss7 = New System.Windows.Forms.Label()
        Me.ss8 = New System.Windows.Forms.Label()
        Me.ss9 = New System.Windows.Forms.Label()
        Me.ss10 = New System.Windows.Forms.Label()
        Me.ss11 = New System.Windows.Forms.Label()
        Me.ss12 = New System.Windows.Forms.Label()
        Me.ss13 = New System.Windows.Forms.Label()
        Me.ss14 = New System.Windows.Forms.Label()
        Me.ss15 = New System.Windows.Forms.Label()
        Me.ss16 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer9 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer10 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer11 = New System.Windows.Forms.Timer(Me.components)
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
        Me.Timer23 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer24 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pbd.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.asis_si, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.asis_no, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.asis_cuidado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.asis_nose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivoToolStripMenuItem, Me.UsuariosToolStripMenuItem, Me.DepartamentosToolStripMenuItem, Me.FichajesToolStripMenuItem, Me.IncidenciasToolStripMenuItem, Me.HorariosToolStripMenuItem, Me.BaseDeDatosToolStripMenuItem, Me.ConfiguracionToolStripMenuItem, Me.IdiomaToolStripMenuItem, Me.AcercaDeDCPRetailToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1008, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'ArchivoToolStripMenuItem
        '
        Me.ArchivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalirYCerrarToolStripMenuItem, Me.SalirYReiniciarToolStripMenuItem})
        Me.ArchivoToolStripMenuItem.Name = "ArchivoToolStripMenuItem"
        Me.ArchivoToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.ArchivoToolStripMenuItem.Text = "Archivo"
        '
        'SalirYCerrarToolStripMenuItem
        '
        Me.SalirYCerrarToolStripMenuItem.Name = "SalirYCerrarToolStripMenuItem"
        Me.SalirYCerrarToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.SalirYCerrarToolStripMenuItem.Text = "Salir y Apagar"
        '
        'SalirYReiniciarToolStripMenuItem
        '
        Me.SalirYReiniciarToolStripMenuItem.Name = "SalirYReiniciarToolStripMenuItem"
        Me.SalirYReiniciarToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.SalirYReiniciarToolStripMenuItem.Text = "Salir y Reiniciar"
        '
        'UsuariosToolStripMenuItem
        '
        Me.UsuariosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AltaDeUsuarioToolStripMenuItem, Me.ListadoDeUsuariosToolStripMenuItem, Me.ComprobacionDeHuellasToolStripMenuItem})
        Me.UsuariosToolStripMenuItem.Name = "UsuariosToolStripMenuItem"
        Me.UsuariosToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
        Me.UsuariosToolStripMenuItem.Text = "Usuarios"
        Me.UsuariosToolStripMenuItem.Visible = False
        '
        'AltaDeUsuarioToolStripMenuItem
        '
        Me.AltaDeUsuarioToolStripMenuItem.Name = "AltaDeUsuarioToolStripMenuItem"
        Me.AltaDeUsuarioToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.AltaDeUsuarioToolStripMenuItem.Text = "Nuevo Usuario"
        '
        'ListadoDeUsuariosToolStripMenuItem
        '
        Me.ListadoDeUsuariosToolStripMenuItem.Name = "ListadoDeUsuariosToolStripMenuItem"
        Me.ListadoDeUsuariosToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.ListadoDeUsuariosToolStripMenuItem.Text = "Lista de Usuarios"
        '
        'ComprobacionDeHuellasToolStripMenuItem
        '
        Me.ComprobacionDeHuellasToolStripMenuItem.Name = "ComprobacionDeHuellasToolStripMenuItem"
        Me.ComprobacionDeHuellasToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.ComprobacionDeHuellasToolStripMenuItem.Text = "Comprobar huella de Usuarios"
        '
        'DepartamentosToolStripMenuItem
        '
        Me.DepartamentosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DepartametosToolStripMenuItem, Me.SeccionesToolStripMenuItem})
        Me.DepartamentosToolStripMenuItem.Name = "DepartamentosToolStripMenuItem"
        Me.DepartamentosToolStripMenuItem.Size = New System.Drawing.Size(103, 20)
        Me.DepartamentosToolStripMenuItem.Text = "Departamentos"
        Me.DepartamentosToolStripMenuItem.Visible = False
        '
        'DepartametosToolStripMenuItem
        '
        Me.DepartametosToolStripMenuItem.Name = "DepartametosToolStripMenuItem"
        Me.DepartametosToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.DepartametosToolStripMenuItem.Text = "Departamentos"
        '
        'SeccionesToolStripMenuItem
        '
        Me.SeccionesToolStripMenuItem.Name = "SeccionesToolStripMenuItem"
        Me.SeccionesToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.SeccionesToolStripMenuItem.Text = "Secciones"
        '
        'FichajesToolStripMenuItem
        '
        Me.FichajesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FicharToolStripMenuItem, Me.ListadoDeFichaesToolStripMenuItem, Me.ListadoDeFichajesEmparejadosToolStripMenuItem, Me.ListadoDeFichajesTotalesToolStripMenuItem, Me.EmpleadosTrabajandoActualmenteToolStripMenuItem})
        Me.FichajesToolStripMenuItem.Name = "FichajesToolStripMenuItem"
        Me.FichajesToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
        Me.FichajesToolStripMenuItem.Text = "Fichajes"
        Me.FichajesToolStripMenuItem.Visible = False
        '
        'FicharToolStripMenuItem
        '
        Me.FicharToolStripMenuItem.Name = "FicharToolStripMenuItem"
        Me.FicharToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.FicharToolStripMenuItem.Text = "Nuevo Fichaje de Usuario"
        '
        'ListadoDeFichaesToolStripMenuItem
        '
        Me.ListadoDeFichaesToolStripMenuItem.Name = "ListadoDeFichaesToolStripMenuItem"
        Me.ListadoDeFichaesToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.ListadoDeFichaesToolStripMenuItem.Text = "Listado de Fichajes"
        '
        'ListadoDeFichajesEmparejadosToolStripMenuItem
        '
        Me.ListadoDeFichajesEmparejadosToolStripMenuItem.Name = "ListadoDeFichajesEmparejadosToolStripMenuItem"
        Me.ListadoDeFichajesEmparejadosToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.ListadoDeFichajesEmparejadosToolStripMenuItem.Text = "Listado de Fichajes Emparejados"
        '
        'ListadoDeFichajesTotalesToolStripMenuItem
        '
        Me.ListadoDeFichajesTotalesToolStripMenuItem.Name = "ListadoDeFichajesTotalesToolStripMenuItem"
        Me.ListadoDeFichajesTotalesToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.ListadoDeFichajesTotalesToolStripMenuItem.Text = "Listado de Fichajes Totales"
        '
        'EmpleadosTrabajandoActualmenteToolStripMenuItem
        '
        Me.EmpleadosTrabajandoActualmenteToolStripMenuItem.Name = "EmpleadosTrabajandoActualmenteToolStripMenuItem"
        Me.EmpleadosTrabajandoActualmenteToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.EmpleadosTrabajandoActualmenteToolStripMenuItem.Text = "Empleados Actualmente Trabajando"
        '
        'IncidenciasToolStripMenuItem
        '
        Me.IncidenciasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegistrarIncidenciaToolStripMenuItem, Me.TiposDeIncidenciaToolStripMenuItem, Me.ListadoDeIncidenciasToolStripMenuItem, Me.EmpleadosEnIncidenciaAcToolStripMenuItem})
        Me.IncidenciasToolStripMenuItem.Name = "IncidenciasToolStripMenuItem"
        Me.IncidenciasToolStripMenuItem.Size = New System.Drawing.Size(89, 20)
        Me.IncidenciasToolStripMenuItem.Text = "Incidencias"
        '
        'RegistrarIncidenciaToolStripMenuItem
        '
        Me.RegistrarIncidenciaToolStripMenuItem.Name = "RegistrarIncidenciaToolStripMenuItem"
        Me.RegistrarIncidenciaToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.RegistrarIncidenciaToolStripMenuItem.Text = "Añadir Incidencia"
        '
        'TiposDeIncidenciaToolStripMenuItem
        '
        Me.TiposDeIncidenciaToolStripMenuItem.Name = "TiposDeIncidenciaToolStripMenuItem"
        Me.TiposDeIncidenciaToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.TiposDeIncidenciaToolStripMenuItem.Text = "Tipo de Incidencias"
        '
        'ListadoDeIncidenciasToolStripMenuItem
        '
        Me.ListadoDeIncidenciasToolStripMenuItem.Name = "ListadoDeIncidenciasToolStripMenuItem"
        Me.ListadoDeIncidenciasToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.ListadoDeIncidenciasToolStripMenuItem.Text = "Listado de Incidencia"
        '
        'EmpleadosEnIncidenciaAcToolStripMenuItem
        '
        Me.EmpleadosEnIncidenciaAcToolStripMenuItem.Name = "EmpleadosEnIncidenciaAcToolStripMenuItem"
        Me.EmpleadosEnIncidenciaAcToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.EmpleadosEnIncidenciaAcToolStripMenuItem.Text = "Empleados en Incidencia Actualmente"
        '
        'HorariosToolStripMenuItem
        '
        Me.HorariosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevoHorarioToolStripMenuItem, Me.ListadoDeHorariosToolStripMenuItem})
        Me.HorariosToolStripMenuItem.Name = "HorariosToolStripMenuItem"
        Me.HorariosToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
        Me.HorariosToolStripMenuItem.Text = "Horarios"
        Me.HorariosToolStripMenuItem.Visible = False
        '
        'NuevoHorarioToolStripMenuItem
        '
        Me.NuevoHorarioToolStripMenuItem.Name = "NuevoHorarioToolStripMenuItem"
        Me.NuevoHorarioToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.NuevoHorarioToolStripMenuItem.Text = "Nuevo Horario"
        '
        'ListadoDeHorariosToolStripMenuItem
        '
        Me.ListadoDeHorariosToolStripMenuItem.Name = "ListadoDeHorariosToolStripMenuItem"
        Me.ListadoDeHorariosToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.ListadoDeHorariosToolStripMenuItem.Text = "Lista de Horarios"
        '
        'BaseDeDatosToolStripMenuItem
        '
        Me.BaseDeDatosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CrearBaseDeDatosToolStripMenuItem, Me.CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem, Me.ElimiarBaseDeDatosToolStripMenuItem})
        Me.BaseDeDatosToolStripMenuItem.Name = "BaseDeDatosToolStripMenuItem"
        Me.BaseDeDatosToolStripMenuItem.Size = New System.Drawing.Size(103, 20)
        Me.BaseDeDatosToolStripMenuItem.Text = "Base de Datos"
        Me.BaseDeDatosToolStripMenuItem.Visible = False
        '
        'CrearBaseDeDatosToolStripMenuItem
        '
        Me.CrearBaseDeDatosToolStripMenuItem.Name = "CrearBaseDeDatosToolStripMenuItem"
        Me.CrearBaseDeDatosToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.CrearBaseDeDatosToolStripMenuItem.Text = "Crear Base de Datos"
        '
        'CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem
        '
        Me.CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem.Name = "CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem"
        Me.CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem.Text = "Copia de Seguridad de la Base de Datos"
        '
        'ElimiarBaseDeDatosToolStripMenuItem
        '
        Me.ElimiarBaseDeDatosToolStripMenuItem.Name = "ElimiarBaseDeDatosToolStripMenuItem"
        Me.ElimiarBaseDeDatosToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.ElimiarBaseDeDatosToolStripMenuItem.Text = "Eliminar Base de Datos"
        '
        'ConfiguracionToolStripMenuItem
        '
        Me.ConfiguracionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfiguracionToolStripMenuItem1, Me.SoftwareToolStripMenuItem, Me.VerConsolaToolStripMenuItem})
        Me.ConfiguracionToolStripMenuItem.Name = "ConfiguracionToolStripMenuItem"
        Me.ConfiguracionToolStripMenuItem.Size = New System.Drawing.Size(103, 20)
        Me.ConfiguracionToolStripMenuItem.Text = "Configuracion"
        Me.ConfiguracionToolStripMenuItem.Visible = False
        '
        'ConfiguracionToolStripMenuItem1
        '
        Me.ConfiguracionToolStripMenuItem1.Name = "ConfiguracionToolStripMenuItem1"
        Me.ConfiguracionToolStripMenuItem1.Size = New System.Drawing.Size(290, 22)
        Me.ConfiguracionToolStripMenuItem1.Text = "Configuracion"
        '
        'SoftwareToolStripMenuItem
        '
        Me.SoftwareToolStripMenuItem.Name = "SoftwareToolStripMenuItem"
        Me.SoftwareToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.SoftwareToolStripMenuItem.Text = "Software"
        '
        'VerConsolaToolStripMenuItem
        '
        Me.VerConsolaToolStripMenuItem.Name = "VerConsolaToolStripMenuItem"
        Me.VerConsolaToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.VerConsolaToolStripMenuItem.Text = "Ver Consola"
        '
        'IdiomaToolStripMenuItem
        '
        Me.IdiomaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EspañolToolStripMenuItem, Me.InglesToolStripMenuItem})
        Me.IdiomaToolStripMenuItem.Name = "IdiomaToolStripMenuItem"
        Me.IdiomaToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.IdiomaToolStripMenuItem.Text = "Idioma"
        '
        'EspañolToolStripMenuItem
        '
        Me.EspañolToolStripMenuItem.Name = "EspañolToolStripMenuItem"
        Me.EspañolToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.EspañolToolStripMenuItem.Text = "Español"
        '
        'InglesToolStripMenuItem
        '
        Me.InglesToolStripMenuItem.Name = "InglesToolStripMenuItem"
        Me.InglesToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.InglesToolStripMenuItem.Text = "Ingles"
        '
        'AcercaDeDCPRetailToolStripMenuItem
        '
        Me.AcercaDeDCPRetailToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AyudaToolStripMenuItem, Me.AcercaDeDCPRetailToolStripMenuItem1, Me.RegistrarDCPRetailToolStripMenuItem})
        Me.AcercaDeDCPRetailToolStripMenuItem.Name = "AcercaDeDCPRetailToolStripMenuItem"
        Me.AcercaDeDCPRetailToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.AcercaDeDCPRetailToolStripMenuItem.Text = "?"
        '
        'AyudaToolStripMenuItem
        '
        Me.AyudaToolStripMenuItem.Name = "AyudaToolStripMenuItem"
        Me.AyudaToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.AyudaToolStripMenuItem.Text = "Ayuda"
        '
        'AcercaDeDCPRetailToolStripMenuItem1
        '
        Me.AcercaDeDCPRetailToolStripMenuItem1.Name = "AcercaDeDCPRetailToolStripMenuItem1"
        Me.AcercaDeDCPRetailToolStripMenuItem1.Size = New System.Drawing.Size(290, 22)
        Me.AcercaDeDCPRetailToolStripMenuItem1.Text = "Acerca de DCP Retail"
        '
        'RegistrarDCPRetailToolStripMenuItem
        '
        Me.RegistrarDCPRetailToolStripMenuItem.Name = "RegistrarDCPRetailToolStripMenuItem"
        Me.RegistrarDCPRetailToolStripMenuItem.Size = New System.Drawing.Size(290, 22)
        Me.RegistrarDCPRetailToolStripMenuItem.Text = "Registrar DCP Retail"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RestaurarDCPRetailToolStripMenuItem, Me.MarcarFichajeToolStripMenuItem, Me.MarcarIncidenciaToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(241, 70)
        '
        'RestaurarDCPRetailToolStripMenuItem
        '
        Me.RestaurarDCPRetailToolStripMenuItem.Name = "RestaurarDCPRetailToolStripMenuItem"
        Me.RestaurarDCPRetailToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.RestaurarDCPRetailToolStripMenuItem.Text = "Restaurar / Ocultar DCP Retail"
        '
        'MarcarFichajeToolStripMenuItem
        '
        Me.MarcarFichajeToolStripMenuItem.Name = "MarcarFichajeToolStripMenuItem"
        Me.MarcarFichajeToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.MarcarFichajeToolStripMenuItem.Text = "Añadir Nuevo Fichaje"
        '
        'MarcarIncidenciaToolStripMenuItem
        '
        Me.MarcarIncidenciaToolStripMenuItem.Name = "MarcarIncidenciaToolStripMenuItem"
        Me.MarcarIncidenciaToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.MarcarIncidenciaToolStripMenuItem.Text = "Añadir Nueva Incidencia"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipText = "Haga doble click en el icono para restaurar DCP Retail"
        Me.NotifyIcon1.BalloonTipTitle = "DCP Retail se minimizo"
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = Me.Icon
        Me.NotifyIcon1.Text = "BELREZA"
        Me.NotifyIcon1.Visible = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.est_Sis, Me.ToolStripStatusLabel2, Me.hora, Me.ToolStripStatusLabel3, Me.ToolStripProgressBar1, Me.ToolStripSplitButton1, Me.vent1, Me.vent2, Me.vent3, Me.vent4, Me.vent5, Me.vent6, Me.vent7, Me.vent8, Me.vent9, Me.vent10, Me.vent11, Me.vent12, Me.vent13, Me.vent14, Me.vent15, Me.vent16})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 680)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1008, 22)
        Me.StatusStrip1.TabIndex = 1
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(45, 17)
        Me.ToolStripStatusLabel1.Text = "Estado:"
        '
        'est_Sis
        '
        Me.est_Sis.Name = "est_Sis"
        Me.est_Sis.Size = New System.Drawing.Size(105, 17)
        Me.est_Sis.Text = "Sistema Bloqueado"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'hora
        '
        Me.hora.Name = "hora"
        Me.hora.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel3.Text = "|"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(600, 17)
        Me.ToolStripProgressBar1.Spring = True
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(70, 20)
        Me.ToolStripSplitButton1.Text = "Consola"
        Me.ToolStripSplitButton1.Visible = False
        '
        'vent1
        '
        Me.vent1.Name = "vent1"
        Me.vent1.Size = New System.Drawing.Size(16, 20)
        Me.vent1.Visible = False
        '
        'vent2
        '
        Me.vent2.Name = "vent2"
        Me.vent2.Size = New System.Drawing.Size(16, 20)
        Me.vent2.Visible = False
        '
        'vent3
        '
        Me.vent3.Name = "vent3"
        Me.vent3.Size = New System.Drawing.Size(16, 20)
        Me.vent3.Visible = False
        '
        'vent4
        '
        Me.vent4.Name = "vent4"
        Me.vent4.Size = New System.Drawing.Size(16, 20)
        Me.vent4.Visible = False
        '
        'vent5
        '
        Me.vent5.Name = "vent5"
        Me.vent5.Size = New System.Drawing.Size(16, 20)
        Me.vent5.Visible = False
        '
        'vent6
        '
        Me.vent6.Name = "vent6"
        Me.vent6.Size = New System.Drawing.Size(16, 20)
        Me.vent6.Visible = False
        '
        'vent7
        '
        Me.vent7.Name = "vent7"
        Me.vent7.Size = New System.Drawing.Size(16, 20)
        Me.vent7.Visible = False
        '
        'vent8
        '
        Me.vent8.Name = "vent8"
        Me.vent8.Size = New System.Drawing.Size(16, 20)
        Me.vent8.Visible = False
        '
        'vent9
        '
        Me.vent9.Name = "vent9"
        Me.vent9.Size = New System.Drawing.Size(16, 20)
        Me.vent9.Visible = False
        '
        'vent10
        '
        Me.vent10.Name = "vent10"
        Me.vent10.Size = New System.Drawing.Size(16, 20)
        Me.vent10.Visible = False
        '
        'vent11
        '
        Me.vent11.Name = "vent11"
        Me.vent11.Size = New System.Drawing.Size(16, 20)
        Me.vent11.Visible = False
        '
        'vent12
        '
        Me.vent12.Name = "vent12"
        Me.vent12.Size = New System.Drawing.Size(16, 20)
        Me.vent12.Visible = False
        '
        'vent13
        '
        Me.vent13.Name = "vent13"
        Me.vent13.Size = New System.Drawing.Size(16, 20)
        Me.vent13.Visible = False
        '
        'vent14
        '
        Me.vent14.Name = "vent14"
        Me.vent14.Size = New System.Drawing.Size(16, 20)
        Me.vent14.Visible = False
        '
        'vent15
        '
        Me.vent15.Name = "vent15"
        Me.vent15.Size = New System.Drawing.Size(16, 20)
        Me.vent15.Visible = False
        '
        'vent16
        '
        Me.vent16.Name = "vent16"
        Me.vent16.Size = New System.Drawing.Size(16, 20)
        Me.vent16.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(12, 30)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(66, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 24)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "BELREZA"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(68, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(126, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Control de Presencia"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.textcompro)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.textcompro2)
        Me.GroupBox1.Controls.Add(Me.ok)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 84)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 100)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.Text = "Comprobacion de Huellas"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Codigo de Usuario"
        '
        'textcompro
        '
        Me.textcompro.Location = New System.Drawing.Point(130, 21)
        Me.textcompro.Name = "textcompro"
        Me.textcompro.Size = New System.Drawing.Size(185, 20)
        Me.textcompro.TabIndex = 1
        Me.textcompro.Text = "----"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nombre de Usuario"
        '
        'textcompro2
        '
        Me.textcompro2.Location = New System.Drawing.Point(130, 47)
        Me.textcompro2.Name = "textcompro2"
        Me.textcompro2.Size = New System.Drawing.Size(185, 20)
        Me.textcompro2.TabIndex = 3
        Me.textcompro2.Text = "Desconocido"
        '
        'ok
        '
        Me.ok.Location = New System.Drawing.Point(240, 71)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(75, 23)
        Me.ok.TabIndex = 4
        Me.ok.Text = "Ok"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 190)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(160, 36)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Nuevo Fichaje"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(182, 190)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(160, 36)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Nueva Incidencia"
        Me.Button2.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 232)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(181, 13)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "Segundos restantes de sesion:"
        Me.Label19.Visible = False
        '
        'seg_rest_Se
        '
        Me.seg_rest_Se.AutoSize = True
        Me.seg_rest_Se.Location = New System.Drawing.Point(190, 232)
        Me.seg_rest_Se.Name = "seg_rest_Se"
        Me.seg_rest_Se.Size = New System.Drawing.Size(10, 13)
        Me.seg_rest_Se.TabIndex = 9
        Me.seg_rest_Se.Text = "0"
        Me.seg_rest_Se.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.id)
        Me.GroupBox4.Controls.Add(Me.Button5)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 250)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(330, 50)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.Text = "Identificacion"
        '
        'id
        '
        Me.id.AutoSize = True
        Me.id.Location = New System.Drawing.Point(10, 22)
        Me.id.Name = "id"
        Me.id.Size = New System.Drawing.Size(26, 13)
        Me.id.TabIndex = 0
        Me.id.Text = "----"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(235, 17)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(85, 23)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = "Bloquear"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Rb1)
        Me.GroupBox2.Controls.Add(Me.Rb2)
        Me.GroupBox2.Controls.Add(Me.pass_usu_Ad)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 304)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(330, 80)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.Text = "Desbloquear"
        Me.GroupBox2.Visible = False
        '
        'Rb1
        '
        Me.Rb1.AutoSize = True
        Me.Rb1.Checked = True
        Me.Rb1.Location = New System.Drawing.Point(10, 20)
        Me.Rb1.Name = "Rb1"
        Me.Rb1.Size = New System.Drawing.Size(88, 17)
        Me.Rb1.TabIndex = 0
        Me.Rb1.TabStop = True
        Me.Rb1.Text = "Administrador"
        '
        'Rb2
        '
        Me.Rb2.AutoSize = True
        Me.Rb2.Location = New System.Drawing.Point(130, 20)
        Me.Rb2.Name = "Rb2"
        Me.Rb2.Size = New System.Drawing.Size(61, 17)
        Me.Rb2.TabIndex = 1
        Me.Rb2.Text = "Usuario"
        '
        'pass_usu_Ad
        '
        Me.pass_usu_Ad.Location = New System.Drawing.Point(10, 48)
        Me.pass_usu_Ad.Name = "pass_usu_Ad"
        Me.pass_usu_Ad.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pass_usu_Ad.Size = New System.Drawing.Size(200, 20)
        Me.pass_usu_Ad.TabIndex = 2
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(230, 46)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(90, 23)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Desbloquear"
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
        Me.GroupBox3.Location = New System.Drawing.Point(12, 388)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(330, 152)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.Text = "Codigos de Identificacion"
        Me.GroupBox3.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Codigo de Administrador"
        '
        'pwa1
        '
        Me.pwa1.Location = New System.Drawing.Point(180, 19)
        Me.pwa1.Name = "pwa1"
        Me.pwa1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pwa1.Size = New System.Drawing.Size(140, 20)
        Me.pwa1.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(188, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Repita Codigo de Administrador"
        '
        'pwa2
        '
        Me.pwa2.Location = New System.Drawing.Point(180, 45)
        Me.pwa2.Name = "pwa2"
        Me.pwa2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pwa2.Size = New System.Drawing.Size(140, 20)
        Me.pwa2.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 74)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Codigo de Usuario"
        '
        'pwy1
        '
        Me.pwy1.Location = New System.Drawing.Point(180, 71)
        Me.pwy1.Name = "pwy1"
        Me.pwy1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pwy1.Size = New System.Drawing.Size(140, 20)
        Me.pwy1.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 100)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Repita Codigo de Usuario"
        '
        'pwu2
        '
        Me.pwu2.Location = New System.Drawing.Point(180, 97)
        Me.pwu2.Name = "pwu2"
        Me.pwu2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pwu2.Size = New System.Drawing.Size(140, 20)
        Me.pwu2.TabIndex = 7
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(230, 123)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(90, 23)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "Memorizar"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.pbd)
        Me.Panel2.Controls.Add(Me.checkbd)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.ver)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(12, 546)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(330, 88)
        Me.Panel2.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Estado del Sistema"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(88, 13)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Base de Datos:"
        '
        'pbd
        '
        Me.pbd.BackColor = System.Drawing.Color.Red
        Me.pbd.Location = New System.Drawing.Point(100, 23)
        Me.pbd.Name = "pbd"
        Me.pbd.Size = New System.Drawing.Size(14, 14)
        Me.pbd.TabIndex = 2
        '
        'checkbd
        '
        Me.checkbd.AutoSize = True
        Me.checkbd.Location = New System.Drawing.Point(120, 24)
        Me.checkbd.Name = "checkbd"
        Me.checkbd.Size = New System.Drawing.Size(10, 13)
        Me.checkbd.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Version:"
        '
        'ver
        '
        Me.ver.AutoSize = True
        Me.ver.Location = New System.Drawing.Point(100, 44)
        Me.ver.Name = "ver"
        Me.ver.Size = New System.Drawing.Size(10, 13)
        Me.ver.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(10, 13)
        Me.Label18.TabIndex = 6
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.nserie)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 638)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(330, 38)
        Me.GroupBox5.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(101, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Numero de Serie:"
        '
        'nserie
        '
        Me.nserie.AutoSize = True
        Me.nserie.Location = New System.Drawing.Point(120, 15)
        Me.nserie.Name = "nserie"
        Me.nserie.Size = New System.Drawing.Size(10, 13)
        Me.nserie.TabIndex = 1
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.Label39)
        Me.GroupBox7.Controls.Add(Me.Label40)
        Me.GroupBox7.Controls.Add(Me.soft1)
        Me.GroupBox7.Controls.Add(Me.C1)
        Me.GroupBox7.Controls.Add(Me.ci1)
        Me.GroupBox7.Controls.Add(Me.soft2)
        Me.GroupBox7.Controls.Add(Me.C2)
        Me.GroupBox7.Controls.Add(Me.ci2)
        Me.GroupBox7.Controls.Add(Me.soft3)
        Me.GroupBox7.Controls.Add(Me.C3)
        Me.GroupBox7.Controls.Add(Me.ci3)
        Me.GroupBox7.Controls.Add(Me.soft4)
        Me.GroupBox7.Controls.Add(Me.C4)
        Me.GroupBox7.Controls.Add(Me.ci4)
        Me.GroupBox7.Controls.Add(Me.soft5)
        Me.GroupBox7.Controls.Add(Me.C5)
        Me.GroupBox7.Controls.Add(Me.ci5)
        Me.GroupBox7.Controls.Add(Me.soft6)
        Me.GroupBox7.Controls.Add(Me.c6)
        Me.GroupBox7.Controls.Add(Me.ci6)
        Me.GroupBox7.Controls.Add(Me.soft7)
        Me.GroupBox7.Controls.Add(Me.c7)
        Me.GroupBox7.Controls.Add(Me.ci7)
        Me.GroupBox7.Controls.Add(Me.soft8)
        Me.GroupBox7.Controls.Add(Me.c8)
        Me.GroupBox7.Controls.Add(Me.ci8)
        Me.GroupBox7.Controls.Add(Me.soft9)
        Me.GroupBox7.Controls.Add(Me.c9)
        Me.GroupBox7.Controls.Add(Me.ci9)
        Me.GroupBox7.Controls.Add(Me.soft10)
        Me.GroupBox7.Controls.Add(Me.c10)
        Me.GroupBox7.Controls.Add(Me.ci10)
        Me.GroupBox7.Controls.Add(Me.soft11)
        Me.GroupBox7.Controls.Add(Me.c11)
        Me.GroupBox7.Controls.Add(Me.ci11)
        Me.GroupBox7.Controls.Add(Me.soft12)
        Me.GroupBox7.Controls.Add(Me.c12)
        Me.GroupBox7.Controls.Add(Me.ci12)
        Me.GroupBox7.Controls.Add(Me.soft13)
        Me.GroupBox7.Controls.Add(Me.c13)
        Me.GroupBox7.Controls.Add(Me.ci13)
        Me.GroupBox7.Controls.Add(Me.soft14)
        Me.GroupBox7.Controls.Add(Me.c14)
        Me.GroupBox7.Controls.Add(Me.ci14)
        Me.GroupBox7.Controls.Add(Me.soft15)
        Me.GroupBox7.Controls.Add(Me.c15)
        Me.GroupBox7.Controls.Add(Me.ci15)
        Me.GroupBox7.Controls.Add(Me.soft16)
        Me.GroupBox7.Controls.Add(Me.c16)
        Me.GroupBox7.Controls.Add(Me.ci16)
        Me.GroupBox7.Location = New System.Drawing.Point(352, 30)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(340, 296)
        Me.GroupBox7.TabIndex = 15
        Me.GroupBox7.Text = "Programas"
        Me.GroupBox7.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Programa"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(120, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 13)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Cerrar"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(172, 16)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(51, 13)
        Me.Label39.TabIndex = 2
        Me.Label39.Text = "Programa"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(284, 16)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(39, 13)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "Cerrar"
        '
        'soft1
        '
        Me.soft1.Location = New System.Drawing.Point(8, 34)
        Me.soft1.Name = "soft1"
        Me.soft1.Size = New System.Drawing.Size(110, 28)
        Me.soft1.TabIndex = 4
        Me.soft1.Visible = False
        '
        'C1
        '
        Me.C1.Location = New System.Drawing.Point(120, 34)
        Me.C1.Name = "C1"
        Me.C1.Size = New System.Drawing.Size(28, 28)
        Me.C1.TabIndex = 5
        Me.C1.Text = "X"
        Me.C1.Visible = False
        '
        'ci1
        '
        Me.ci1.Location = New System.Drawing.Point(150, 41)
        Me.ci1.Name = "ci1"
        Me.ci1.Size = New System.Drawing.Size(10, 13)
        Me.ci1.TabIndex = 6
        Me.ci1.Visible = False
        '
        'soft2
        '
        Me.soft2.Location = New System.Drawing.Point(8, 66)
        Me.soft2.Name = "soft2"
        Me.soft2.Size = New System.Drawing.Size(110, 28)
        Me.soft2.TabIndex = 7
        Me.soft2.Visible = False
        '
        'C2
        '
        Me.C2.Location = New System.Drawing.Point(120, 66)
        Me.C2.Name = "C2"
        Me.C2.Size = New System.Drawing.Size(28, 28)
        Me.C2.TabIndex = 8
        Me.C2.Text = "X"
        Me.C2.Visible = False
        '
        'ci2
        '
        Me.ci2.Location = New System.Drawing.Point(150, 73)
        Me.ci2.Name = "ci2"
        Me.ci2.Size = New System.Drawing.Size(10, 13)
        Me.ci2.TabIndex = 9
        Me.ci2.Visible = False
        '
        'soft3
        '
        Me.soft3.Location = New System.Drawing.Point(8, 98)
        Me.soft3.Name = "soft3"
        Me.soft3.Size = New System.Drawing.Size(110, 28)
        Me.soft3.TabIndex = 10
        Me.soft3.Visible = False
        '
        'C3
        '
        Me.C3.Location = New System.Drawing.Point(120, 98)
        Me.C3.Name = "C3"
        Me.C3.Size = New System.Drawing.Size(28, 28)
        Me.C3.TabIndex = 11
        Me.C3.Text = "X"
        Me.C3.Visible = False
        '
        'ci3
        '
        Me.ci3.Location = New System.Drawing.Point(150, 105)
        Me.ci3.Name = "ci3"
        Me.ci3.Size = New System.Drawing.Size(10, 13)
        Me.ci3.TabIndex = 12
        Me.ci3.Visible = False
        '
        'soft4
        '
        Me.soft4.Location = New System.Drawing.Point(8, 130)
        Me.soft4.Name = "soft4"
        Me.soft4.Size = New System.Drawing.Size(110, 28)
        Me.soft4.TabIndex = 13
        Me.soft4.Visible = False
        '
        'C4
        '
        Me.C4.Location = New System.Drawing.Point(120, 130)
        Me.C4.Name = "C4"
        Me.C4.Size = New System.Drawing.Size(28, 28)
        Me.C4.TabIndex = 14
        Me.C4.Text = "X"
        Me.C4.Visible = False
        '
        'ci4
        '
        Me.ci4.Location = New System.Drawing.Point(150, 137)
        Me.ci4.Name = "ci4"
        Me.ci4.Size = New System.Drawing.Size(10, 13)
        Me.ci4.TabIndex = 15
        Me.ci4.Visible = False
        '
        'soft5
        '
        Me.soft5.Location = New System.Drawing.Point(8, 162)
        Me.soft5.Name = "soft5"
        Me.soft5.Size = New System.Drawing.Size(110, 28)
        Me.soft5.TabIndex = 16
        Me.soft5.Visible = False
        '
        'C5
        '
        Me.C5.Location = New System.Drawing.Point(120, 162)
        Me.C5.Name = "C5"
        Me.C5.Size = New System.Drawing.Size(28, 28)
        Me.C5.TabIndex = 17
        Me.C5.Text = "X"
        Me.C5.Visible = False
        '
        'ci5
        '
        Me.ci5.Location = New System.Drawing.Point(150, 169)
        Me.ci5.Name = "ci5"
        Me.ci5.Size = New System.Drawing.Size(10, 13)
        Me.ci5.TabIndex = 18
        Me.ci5.Visible = False
        '
        'soft6
        '
        Me.soft6.Location = New System.Drawing.Point(8, 194)
        Me.soft6.Name = "soft6"
        Me.soft6.Size = New System.Drawing.Size(110, 28)
        Me.soft6.TabIndex = 19
        Me.soft6.Visible = False
        '
        'c6
        '
        Me.c6.Location = New System.Drawing.Point(120, 194)
        Me.c6.Name = "c6"
        Me.c6.Size = New System.Drawing.Size(28, 28)
        Me.c6.TabIndex = 20
        Me.c6.Text = "X"
        Me.c6.Visible = False
        '
        'ci6
        '
        Me.ci6.Location = New System.Drawing.Point(150, 201)
        Me.ci6.Name = "ci6"
        Me.ci6.Size = New System.Drawing.Size(10, 13)
        Me.ci6.TabIndex = 21
        Me.ci6.Visible = False
        '
        'soft7
        '
        Me.soft7.Location = New System.Drawing.Point(8, 226)
        Me.soft7.Name = "soft7"
        Me.soft7.Size = New System.Drawing.Size(110, 28)
        Me.soft7.TabIndex = 22
        Me.soft7.Visible = False
        '
        'c7
        '
        Me.c7.Location = New System.Drawing.Point(120, 226)
        Me.c7.Name = "c7"
        Me.c7.Size = New System.Drawing.Size(28, 28)
        Me.c7.TabIndex = 23
        Me.c7.Text = "X"
        Me.c7.Visible = False
        '
        'ci7
        '
        Me.ci7.Location = New System.Drawing.Point(150, 233)
        Me.ci7.Name = "ci7"
        Me.ci7.Size = New System.Drawing.Size(10, 13)
        Me.ci7.TabIndex = 24
        Me.ci7.Visible = False
        '
        'soft8
        '
        Me.soft8.Location = New System.Drawing.Point(8, 258)
        Me.soft8.Name = "soft8"
        Me.soft8.Size = New System.Drawing.Size(110, 28)
        Me.soft8.TabIndex = 25
        Me.soft8.Visible = False
        '
        'c8
        '
        Me.c8.Location = New System.Drawing.Point(120, 258)
        Me.c8.Name = "c8"
        Me.c8.Size = New System.Drawing.Size(28, 28)
        Me.c8.TabIndex = 26
        Me.c8.Text = "X"
        Me.c8.Visible = False
        '
        'ci8
        '
        Me.ci8.Location = New System.Drawing.Point(150, 265)
        Me.ci8.Name = "ci8"
        Me.ci8.Size = New System.Drawing.Size(10, 13)
        Me.ci8.TabIndex = 27
        Me.ci8.Visible = False
        '
        'soft9
        '
        Me.soft9.Location = New System.Drawing.Point(172, 34)
        Me.soft9.Name = "soft9"
        Me.soft9.Size = New System.Drawing.Size(110, 28)
        Me.soft9.TabIndex = 28
        Me.soft9.Visible = False
        '
        'c9
        '
        Me.c9.Location = New System.Drawing.Point(284, 34)
        Me.c9.Name = "c9"
        Me.c9.Size = New System.Drawing.Size(28, 28)
        Me.c9.TabIndex = 29
        Me.c9.Text = "X"
        Me.c9.Visible = False
        '
        'ci9
        '
        Me.ci9.Location = New System.Drawing.Point(314, 41)
        Me.ci9.Name = "ci9"
        Me.ci9.Size = New System.Drawing.Size(10, 13)
        Me.ci9.TabIndex = 30
        Me.ci9.Visible = False
        '
        'soft10
        '
        Me.soft10.Location = New System.Drawing.Point(172, 66)
        Me.soft10.Name = "soft10"
        Me.soft10.Size = New System.Drawing.Size(110, 28)
        Me.soft10.TabIndex = 31
        Me.soft10.Visible = False
        '
        'c10
        '
        Me.c10.Location = New System.Drawing.Point(284, 66)
        Me.c10.Name = "c10"
        Me.c10.Size = New System.Drawing.Size(28, 28)
        Me.c10.TabIndex = 32
        Me.c10.Text = "X"
        Me.c10.Visible = False
        '
        'ci10
        '
        Me.ci10.Location = New System.Drawing.Point(314, 73)
        Me.ci10.Name = "ci10"
        Me.ci10.Size = New System.Drawing.Size(10, 13)
        Me.ci10.TabIndex = 33
        Me.ci10.Visible = False
        '
        'soft11
        '
        Me.soft11.Location = New System.Drawing.Point(172, 98)
        Me.soft11.Name = "soft11"
        Me.soft11.Size = New System.Drawing.Size(110, 28)
        Me.soft11.TabIndex = 34
        Me.soft11.Visible = False
        '
        'c11
        '
        Me.c11.Location = New System.Drawing.Point(284, 98)
        Me.c11.Name = "c11"
        Me.c11.Size = New System.Drawing.Size(28, 28)
        Me.c11.TabIndex = 35
        Me.c11.Text = "X"
        Me.c11.Visible = False
        '
        'ci11
        '
        Me.ci11.Location = New System.Drawing.Point(314, 105)
        Me.ci11.Name = "ci11"
        Me.ci11.Size = New System.Drawing.Size(10, 13)
        Me.ci11.TabIndex = 36
        Me.ci11.Visible = False
        '
        'soft12
        '
        Me.soft12.Location = New System.Drawing.Point(172, 130)
        Me.soft12.Name = "soft12"
        Me.soft12.Size = New System.Drawing.Size(110, 28)
        Me.soft12.TabIndex = 37
        Me.soft12.Visible = False
        '
        'c12
        '
        Me.c12.Location = New System.Drawing.Point(284, 130)
        Me.c12.Name = "c12"
        Me.c12.Size = New System.Drawing.Size(28, 28)
        Me.c12.TabIndex = 38
        Me.c12.Text = "X"
        Me.c12.Visible = False
        '
        'ci12
        '
        Me.ci12.Location = New System.Drawing.Point(314, 137)
        Me.ci12.Name = "ci12"
        Me.ci12.Size = New System.Drawing.Size(10, 13)
        Me.ci12.TabIndex = 39
        Me.ci12.Visible = False
        '
        'soft13
        '
        Me.soft13.Location = New System.Drawing.Point(172, 162)
        Me.soft13.Name = "soft13"
        Me.soft13.Size = New System.Drawing.Size(110, 28)
        Me.soft13.TabIndex = 40
        Me.soft13.Visible = False
        '
        'c13
        '
        Me.c13.Location = New System.Drawing.Point(284, 162)
        Me.c13.Name = "c13"
        Me.c13.Size = New System.Drawing.Size(28, 28)
        Me.c13.TabIndex = 41
        Me.c13.Text = "X"
        Me.c13.Visible = False
        '
        'ci13
        '
        Me.ci13.Location = New System.Drawing.Point(314, 169)
        Me.ci13.Name = "ci13"
        Me.ci13.Size = New System.Drawing.Size(10, 13)
        Me.ci13.TabIndex = 42
        Me.ci13.Visible = False
        '
        'soft14
        '
        Me.soft14.Location = New System.Drawing.Point(172, 194)
        Me.soft14.Name = "soft14"
        Me.soft14.Size = New System.Drawing.Size(110, 28)
        Me.soft14.TabIndex = 43
        Me.soft14.Visible = False
        '
        'c14
        '
        Me.c14.Location = New System.Drawing.Point(284, 194)
        Me.c14.Name = "c14"
        Me.c14.Size = New System.Drawing.Size(28, 28)
        Me.c14.TabIndex = 44
        Me.c14.Text = "X"
        Me.c14.Visible = False
        '
        'ci14
        '
        Me.ci14.Location = New System.Drawing.Point(314, 201)
        Me.ci14.Name = "ci14"
        Me.ci14.Size = New System.Drawing.Size(10, 13)
        Me.ci14.TabIndex = 45
        Me.ci14.Visible = False
        '
        'soft15
        '
        Me.soft15.Location = New System.Drawing.Point(172, 226)
        Me.soft15.Name = "soft15"
        Me.soft15.Size = New System.Drawing.Size(110, 28)
        Me.soft15.TabIndex = 46
        Me.soft15.Visible = False
        '
        'c15
        '
        Me.c15.Location = New System.Drawing.Point(284, 226)
        Me.c15.Name = "c15"
        Me.c15.Size = New System.Drawing.Size(28, 28)
        Me.c15.TabIndex = 47
        Me.c15.Text = "X"
        Me.c15.Visible = False
        '
        'ci15
        '
        Me.ci15.Location = New System.Drawing.Point(314, 233)
        Me.ci15.Name = "ci15"
        Me.ci15.Size = New System.Drawing.Size(10, 13)
        Me.ci15.TabIndex = 48
        Me.ci15.Visible = False
        '
        'soft16
        '
        Me.soft16.Location = New System.Drawing.Point(172, 258)
        Me.soft16.Name = "soft16"
        Me.soft16.Size = New System.Drawing.Size(110, 28)
        Me.soft16.TabIndex = 49
        Me.soft16.Visible = False
        '
        'c16
        '
        Me.c16.Location = New System.Drawing.Point(284, 258)
        Me.c16.Name = "c16"
        Me.c16.Size = New System.Drawing.Size(28, 28)
        Me.c16.TabIndex = 50
        Me.c16.Text = "X"
        Me.c16.Visible = False
        '
        'ci16
        '
        Me.ci16.Location = New System.Drawing.Point(314, 265)
        Me.ci16.Name = "ci16"
        Me.ci16.Size = New System.Drawing.Size(10, 13)
        Me.ci16.TabIndex = 51
        Me.ci16.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button6)
        Me.GroupBox6.Controls.Add(Me.Button7)
        Me.GroupBox6.Controls.Add(Me.Button8)
        Me.GroupBox6.Controls.Add(Me.Button9)
        Me.GroupBox6.Controls.Add(Me.Button11)
        Me.GroupBox6.Controls.Add(Me.Button10)
        Me.GroupBox6.Controls.Add(Me.Button14)
        Me.GroupBox6.Controls.Add(Me.Button15)
        Me.GroupBox6.Controls.Add(Me.Button26)
        Me.GroupBox6.Controls.Add(Me.CheckBox2)
        Me.GroupBox6.Controls.Add(Me.CheckBox3)
        Me.GroupBox6.Controls.Add(Me.CheckBox1)
        Me.GroupBox6.Location = New System.Drawing.Point(352, 330)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(340, 246)
        Me.GroupBox6.TabIndex = 16
        Me.GroupBox6.Text = "Sistema"
        Me.GroupBox6.Visible = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(8, 20)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(160, 26)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "Desactivar Adm. de Tareas"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(172, 20)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(160, 26)
        Me.Button7.TabIndex = 1
        Me.Button7.Text = "Activar Adm. de Tareas"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(8, 50)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(160, 26)
        Me.Button8.TabIndex = 2
        Me.Button8.Text = "Iniciar con Windows"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(172, 50)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(160, 26)
        Me.Button9.TabIndex = 3
        Me.Button9.Text = "No Iniciar con Windows"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(8, 80)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(160, 26)
        Me.Button11.TabIndex = 4
        Me.Button11.Text = "Bloquear Escritorio"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(172, 80)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(160, 26)
        Me.Button10.TabIndex = 5
        Me.Button10.Text = "Restaurar Escritorio"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(8, 110)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(160, 26)
        Me.Button14.TabIndex = 6
        Me.Button14.Text = "Salir y Reiniciar"
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(172, 110)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(160, 26)
        Me.Button15.TabIndex = 7
        Me.Button15.Text = "Salir y Apagar"
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(8, 140)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(160, 26)
        Me.Button26.TabIndex = 8
        Me.Button26.Text = "Salir y Cerrar DSC"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(10, 174)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(200, 17)
        Me.CheckBox2.TabIndex = 9
        Me.CheckBox2.Text = "Adm. de Tareas siempre desactivado"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(10, 196)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(140, 17)
        Me.CheckBox3.TabIndex = 10
        Me.CheckBox3.Text = "Instalar como Servicio"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(10, 218)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox1.TabIndex = 11
        Me.CheckBox1.Text = "Hamster II"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(352, 582)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 13)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "Ventanas abiertas:"
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(352, 598)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(250, 21)
        Me.ComboBox1.TabIndex = 18
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(610, 597)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(82, 23)
        Me.Button12.TabIndex = 19
        Me.Button12.Text = "Listar"
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(352, 625)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(250, 21)
        Me.ComboBox2.TabIndex = 20
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(610, 624)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(82, 23)
        Me.Button13.TabIndex = 21
        Me.Button13.Text = "Mostrar"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Location = New System.Drawing.Point(352, 652)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(340, 24)
        Me.Panel3.TabIndex = 22
        Me.Panel3.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(200, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Bloqueando escritorio, espere..."
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Button27)
        Me.GroupBox9.Controls.Add(Me.Button28)
        Me.GroupBox9.Controls.Add(Me.UIDText)
        Me.GroupBox9.Controls.Add(Me.ATRText)
        Me.GroupBox9.Controls.Add(Me.CardNameText)
        Me.GroupBox9.Controls.Add(Me.OutPutList)
        Me.GroupBox9.Controls.Add(Me.ReaderList)
        Me.GroupBox9.Location = New System.Drawing.Point(352, 652)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(340, 24)
        Me.GroupBox9.TabIndex = 23
        Me.GroupBox9.Text = "Lector de Tarjetas"
        Me.GroupBox9.Visible = False
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(8, 0)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(20, 20)
        Me.Button27.TabIndex = 0
        Me.Button27.Text = "Button27"
        Me.Button27.Visible = False
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(30, 0)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(20, 20)
        Me.Button28.TabIndex = 1
        Me.Button28.Text = "Button28"
        Me.Button28.Visible = False
        '
        'UIDText
        '
        Me.UIDText.Name = "UIDText"
        Me.UIDText.Visible = False
        '
        'ATRText
        '
        Me.ATRText.Name = "ATRText"
        Me.ATRText.Visible = False
        '
        'CardNameText
        '
        Me.CardNameText.Name = "CardNameText"
        Me.CardNameText.Visible = False
        '
        'OutPutList
        '
        Me.OutPutList.Name = "OutPutList"
        Me.OutPutList.Visible = False
        '
        'ReaderList
        '
        Me.ReaderList.Name = "ReaderList"
        Me.ReaderList.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(702, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 13)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Eventos"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(702, 46)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(294, 147)
        Me.ListBox1.TabIndex = 25
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Button16)
        Me.GroupBox8.Controls.Add(Me.Button17)
        Me.GroupBox8.Controls.Add(Me.Button19)
        Me.GroupBox8.Controls.Add(Me.Button18)
        Me.GroupBox8.Controls.Add(Me.Button21)
        Me.GroupBox8.Controls.Add(Me.Button24)
        Me.GroupBox8.Controls.Add(Me.Button25)
        Me.GroupBox8.Controls.Add(Me.Button20)
        Me.GroupBox8.Controls.Add(Me.Button22)
        Me.GroupBox8.Controls.Add(Me.Button23)
        Me.GroupBox8.Location = New System.Drawing.Point(702, 200)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(294, 176)
        Me.GroupBox8.TabIndex = 26
        Me.GroupBox8.Text = "Administracion"
        Me.GroupBox8.Visible = False
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(8, 20)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(136, 26)
        Me.Button16.TabIndex = 0
        Me.Button16.Text = "Nuevo Usuario"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(150, 20)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(136, 26)
        Me.Button17.TabIndex = 1
        Me.Button17.Text = "Lista de Usuarios"
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(8, 50)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(136, 26)
        Me.Button19.TabIndex = 2
        Me.Button19.Text = "Departamentos"
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(150, 50)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(136, 26)
        Me.Button18.TabIndex = 3
        Me.Button18.Text = "Secciones"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(8, 80)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(136, 26)
        Me.Button21.TabIndex = 4
        Me.Button21.Text = "Listado de Fichajes"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(150, 80)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(136, 26)
        Me.Button24.TabIndex = 5
        Me.Button24.Text = "Software"
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(8, 110)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(136, 26)
        Me.Button25.TabIndex = 6
        Me.Button25.Text = "Configuracion"
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(150, 110)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(136, 26)
        Me.Button20.TabIndex = 7
        Me.Button20.Text = "Crear Base de Datos"
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(8, 140)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(136, 26)
        Me.Button22.TabIndex = 8
        Me.Button22.Text = "Copia de Seguridad"
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(150, 140)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(136, 26)
        Me.Button23.TabIndex = 9
        Me.Button23.Text = "Eliminar Base de Datos"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label41)
        Me.Panel4.Controls.Add(Me.PB2)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Controls.Add(Me.PB1)
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(702, 382)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(294, 76)
        Me.Panel4.TabIndex = 27
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Estado del Equipo"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(6, 26)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(70, 13)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "Uso de CPU:"
        '
        'PB2
        '
        Me.PB2.Location = New System.Drawing.Point(118, 24)
        Me.PB2.Name = "PB2"
        Me.PB2.Size = New System.Drawing.Size(110, 16)
        Me.PB2.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(234, 26)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 13)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "0 %"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 50)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(119, 13)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "Espacio libre en C:"
        '
        'PB1
        '
        Me.PB1.Location = New System.Drawing.Point(118, 48)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(110, 16)
        Me.PB1.TabIndex = 5
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(234, 50)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(10, 13)
        Me.Label23.TabIndex = 6
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label30)
        Me.Panel5.Controls.Add(Me.asis_si)
        Me.Panel5.Controls.Add(Me.asis_no)
        Me.Panel5.Controls.Add(Me.asis_cuidado)
        Me.Panel5.Controls.Add(Me.asis_nose)
        Me.Panel5.Controls.Add(Me.Label25)
        Me.Panel5.Controls.Add(Me.est_Asis)
        Me.Panel5.Controls.Add(Me.Label26)
        Me.Panel5.Controls.Add(Me.f_hasta_Asis)
        Me.Panel5.Controls.Add(Me.Label28)
        Me.Panel5.Controls.Add(Me.ultima_version_Autorizada)
        Me.Panel5.Controls.Add(Me.Label29)
        Me.Panel5.Controls.Add(Me.la_ID_IAD)
        Me.Panel5.Controls.Add(Me.Label27)
        Me.Panel5.Controls.Add(Me.comen_asis)
        Me.Panel5.Controls.Add(Me.iad)
        Me.Panel5.Controls.Add(Me.iadok)
        Me.Panel5.Controls.Add(Me.PictureBox12)
        Me.Panel5.Controls.Add(Me.PictureBox11)
        Me.Panel5.Controls.Add(Me.aviso_msg_iad)
        Me.Panel5.Controls.Add(Me.msgIAD)
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(702, 464)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(294, 212)
        Me.Panel5.TabIndex = 28
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 4)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(157, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Asistencia Tecnica I.A.D."
        '
        'asis_si
        '
        Me.asis_si.Location = New System.Drawing.Point(252, 4)
        Me.asis_si.Name = "asis_si"
        Me.asis_si.Size = New System.Drawing.Size(32, 32)
        Me.asis_si.TabIndex = 1
        Me.asis_si.TabStop = False
        Me.asis_si.Visible = False
        '
        'asis_no
        '
        Me.asis_no.Location = New System.Drawing.Point(252, 4)
        Me.asis_no.Name = "asis_no"
        Me.asis_no.Size = New System.Drawing.Size(32, 32)
        Me.asis_no.TabIndex = 2
        Me.asis_no.TabStop = False
        Me.asis_no.Visible = False
        '
        'asis_cuidado
        '
        Me.asis_cuidado.Location = New System.Drawing.Point(252, 4)
        Me.asis_cuidado.Name = "asis_cuidado"
        Me.asis_cuidado.Size = New System.Drawing.Size(32, 32)
        Me.asis_cuidado.TabIndex = 3
        Me.asis_cuidado.TabStop = False
        Me.asis_cuidado.Visible = False
        '
        'asis_nose
        '
        Me.asis_nose.Location = New System.Drawing.Point(252, 4)
        Me.asis_nose.Name = "asis_nose"
        Me.asis_nose.Size = New System.Drawing.Size(32, 32)
        Me.asis_nose.TabIndex = 4
        Me.asis_nose.TabStop = False
        Me.asis_nose.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 26)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(45, 13)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "Estado:"
        '
        'est_Asis
        '
        Me.est_Asis.AutoSize = True
        Me.est_Asis.Location = New System.Drawing.Point(120, 26)
        Me.est_Asis.Name = "est_Asis"
        Me.est_Asis.Size = New System.Drawing.Size(10, 13)
        Me.est_Asis.TabIndex = 6
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 46)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(107, 13)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "Asistencia hasta:"
        '
        'f_hasta_Asis
        '
        Me.f_hasta_Asis.AutoSize = True
        Me.f_hasta_Asis.Location = New System.Drawing.Point(120, 46)
        Me.f_hasta_Asis.Name = "f_hasta_Asis"
        Me.f_hasta_Asis.Size = New System.Drawing.Size(10, 13)
        Me.f_hasta_Asis.TabIndex = 8
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 66)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(119, 13)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "Version autorizada:"
        '
        'ultima_version_Autorizada
        '
        Me.ultima_version_Autorizada.AutoSize = True
        Me.ultima_version_Autorizada.Location = New System.Drawing.Point(120, 66)
        Me.ultima_version_Autorizada.Name = "ultima_version_Autorizada"
        Me.ultima_version_Autorizada.Size = New System.Drawing.Size(10, 13)
        Me.ultima_version_Autorizada.TabIndex = 10
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(6, 86)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(64, 13)
        Me.Label29.TabIndex = 11
        Me.Label29.Text = "ID I.A.D.:"
        '
        'la_ID_IAD
        '
        Me.la_ID_IAD.AutoSize = True
        Me.la_ID_IAD.Location = New System.Drawing.Point(120, 86)
        Me.la_ID_IAD.Name = "la_ID_IAD"
        Me.la_ID_IAD.Size = New System.Drawing.Size(10, 13)
        Me.la_ID_IAD.TabIndex = 12
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 106)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 13)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "Comentario:"
        '
        'comen_asis
        '
        Me.comen_asis.Location = New System.Drawing.Point(6, 122)
        Me.comen_asis.Name = "comen_asis"
        Me.comen_asis.Size = New System.Drawing.Size(280, 40)
        Me.comen_asis.TabIndex = 14
        '
        'iad
        '
        Me.iad.Location = New System.Drawing.Point(6, 164)
        Me.iad.Name = "iad"
        Me.iad.Size = New System.Drawing.Size(256, 26)
        Me.iad.TabIndex = 15
        Me.iad.Text = "I.A.D.:"
        '
        'iadok
        '
        Me.iadok.AutoSize = True
        Me.iadok.Location = New System.Drawing.Point(6, 164)
        Me.iadok.Name = "iadok"
        Me.iadok.Size = New System.Drawing.Size(64, 13)
        Me.iadok.TabIndex = 16
        Me.iadok.Text = "I.A.D.: Ok"
        Me.iadok.Visible = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Location = New System.Drawing.Point(266, 166)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox12.TabIndex = 17
        Me.PictureBox12.TabStop = False
        Me.PictureBox12.Visible = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Location = New System.Drawing.Point(266, 166)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox11.TabIndex = 18
        Me.PictureBox11.TabStop = False
        Me.PictureBox11.Visible = False
        '
        'aviso_msg_iad
        '
        Me.aviso_msg_iad.AutoSize = True
        Me.aviso_msg_iad.Location = New System.Drawing.Point(6, 192)
        Me.aviso_msg_iad.Name = "aviso_msg_iad"
        Me.aviso_msg_iad.Size = New System.Drawing.Size(95, 13)
        Me.aviso_msg_iad.TabIndex = 19
        Me.aviso_msg_iad.Text = "Mensaje I.A.D.:"
        '
        'msgIAD
        '
        Me.msgIAD.AutoSize = True
        Me.msgIAD.Location = New System.Drawing.Point(100, 192)
        Me.msgIAD.Name = "msgIAD"
        Me.msgIAD.Size = New System.Drawing.Size(10, 13)
        Me.msgIAD.TabIndex = 20
        Me.msgIAD.Visible = False
        '
        'server
        '
        Me.server.Name = "server"
        Me.server.Visible = False
        '
        'password
        '
        Me.password.Name = "password"
        Me.password.Visible = False
        '
        'ruta_huellas
        '
        Me.ruta_huellas.Name = "ruta_huellas"
        Me.ruta_huellas.Visible = False
        '
        'pass_Ad
        '
        Me.pass_Ad.Name = "pass_Ad"
        Me.pass_Ad.Visible = False
        '
        'pass_usu
        '
        Me.pass_usu.Name = "pass_usu"
        Me.pass_usu.Visible = False
        '
        'seg_ses
        '
        Me.seg_ses.Name = "seg_ses"
        Me.seg_ses.Visible = False
        '
        'accion
        '
        Me.accion.Name = "accion"
        Me.accion.Visible = False
        '
        'usuario_simpel
        '
        Me.usuario_simpel.Name = "usuario_simpel"
        Me.usuario_simpel.Visible = False
        '
        'password_simpel
        '
        Me.password_simpel.Name = "password_simpel"
        Me.password_simpel.Visible = False
        '
        'rut1
        '
        Me.rut1.Name = "rut1"
        Me.rut1.Visible = False
        '
        'rut2
        '
        Me.rut2.Name = "rut2"
        Me.rut2.Visible = False
        '
        'rut3
        '
        Me.rut3.Name = "rut3"
        Me.rut3.Visible = False
        '
        'rut4
        '
        Me.rut4.Name = "rut4"
        Me.rut4.Visible = False
        '
        'rut5
        '
        Me.rut5.Name = "rut5"
        Me.rut5.Visible = False
        '
        'rut6
        '
        Me.rut6.Name = "rut6"
        Me.rut6.Visible = False
        '
        'rut7
        '
        Me.rut7.Name = "rut7"
        Me.rut7.Visible = False
        '
        'rut8
        '
        Me.rut8.Name = "rut8"
        Me.rut8.Visible = False
        '
        'rut9
        '
        Me.rut9.Name = "rut9"
        Me.rut9.Visible = False
        '
        'rut10
        '
        Me.rut10.Name = "rut10"
        Me.rut10.Visible = False
        '
        'rut11
        '
        Me.rut11.Name = "rut11"
        Me.rut11.Visible = False
        '
        'rut12
        '
        Me.rut12.Name = "rut12"
        Me.rut12.Visible = False
        '
        'rut13
        '
        Me.rut13.Name = "rut13"
        Me.rut13.Visible = False
        '
        'rut14
        '
        Me.rut14.Name = "rut14"
        Me.rut14.Visible = False
        '
        'rut15
        '
        Me.rut15.Name = "rut15"
        Me.rut15.Visible = False
        '
        'rut16
        '
        Me.rut16.Name = "rut16"
        Me.rut16.Visible = False
        '
        'np1
        '
        Me.np1.Name = "np1"
        Me.np1.Visible = False
        '
        'np2
        '
        Me.np2.Name = "np2"
        Me.np2.Visible = False
        '
        'np3
        '
        Me.np3.Name = "np3"
        Me.np3.Visible = False
        '
        'np4
        '
        Me.np4.Name = "np4"
        Me.np4.Visible = False
        '
        'np5
        '
        Me.np5.Name = "np5"
        Me.np5.Visible = False
        '
        'np6
        '
        Me.np6.Name = "np6"
        Me.np6.Visible = False
        '
        'np7
        '
        Me.np7.Name = "np7"
        Me.np7.Visible = False
        '
        'np8
        '
        Me.np8.Name = "np8"
        Me.np8.Visible = False
        '
        'np9
        '
        Me.np9.Name = "np9"
        Me.np9.Visible = False
        '
        'np10
        '
        Me.np10.Name = "np10"
        Me.np10.Visible = False
        '
        'np11
        '
        Me.np11.Name = "np11"
        Me.np11.Visible = False
        '
        'np12
        '
        Me.np12.Name = "np12"
        Me.np12.Visible = False
        '
        'np13
        '
        Me.np13.Name = "np13"
        Me.np13.Visible = False
        '
        'np14
        '
        Me.np14.Name = "np14"
        Me.np14.Visible = False
        '
        'np15
        '
        Me.np15.Name = "np15"
        Me.np15.Visible = False
        '
        'np16
        '
        Me.np16.Name = "np16"
        Me.np16.Visible = False
        '
        'tp1
        '
        Me.tp1.Name = "tp1"
        Me.tp1.Visible = False
        '
        'tp2
        '
        Me.tp2.Name = "tp2"
        Me.tp2.Visible = False
        '
        'tp3
        '
        Me.tp3.Name = "tp3"
        Me.tp3.Visible = False
        '
        'tp4
        '
        Me.tp4.Name = "tp4"
        Me.tp4.Visible = False
        '
        'tp5
        '
        Me.tp5.Name = "tp5"
        Me.tp5.Visible = False
        '
        'tp6
        '
        Me.tp6.Name = "tp6"
        Me.tp6.Visible = False
        '
        'tp7
        '
        Me.tp7.Name = "tp7"
        Me.tp7.Visible = False
        '
        'tp8
        '
        Me.tp8.Name = "tp8"
        Me.tp8.Visible = False
        '
        'tp9
        '
        Me.tp9.Name = "tp9"
        Me.tp9.Visible = False
        '
        'tp10
        '
        Me.tp10.Name = "tp10"
        Me.tp10.Visible = False
        '
        'tp11
        '
        Me.tp11.Name = "tp11"
        Me.tp11.Visible = False
        '
        'tp12
        '
        Me.tp12.Name = "tp12"
        Me.tp12.Visible = False
        '
        'tp13
        '
        Me.tp13.Name = "tp13"
        Me.tp13.Visible = False
        '
        'tp14
        '
        Me.tp14.Name = "tp14"
        Me.tp14.Visible = False
        '
        'tp15
        '
        Me.tp15.Name = "tp15"
        Me.tp15.Visible = False
        '
        'tp16
        '
        Me.tp16.Name = "tp16"
        Me.tp16.Visible = False
        '
        'ss1
        '
        Me.ss1.Name = "ss1"
        Me.ss1.Visible = False
        '
        'ss2
        '
        Me.ss2.Name = "ss2"
        Me.ss2.Visible = False
        '
        'ss3
        '
        Me.ss3.Name = "ss3"
        Me.ss3.Visible = False
        '
        'ss4
        '
        Me.ss4.Name = "ss4"
        Me.ss4.Visible = False
        '
        'ss5
        '
        Me.ss5.Name = "ss5"
        Me.ss5.Visible = False
        '
        'ss6
        '
        Me.ss6.Name = "ss6"
        Me.ss6.Visible = False
        '
        'ss7
        '
        Me.ss7.Name = "ss7"
        Me.ss7.Visible = False
        '
        'ss8
        '
        Me.ss8.Name = "ss8"
        Me.ss8.Visible = False
        '
        'ss9
        '
        Me.ss9.Name = "ss9"
        Me.ss9.Visible = False
        '
        'ss10
        '
        Me.ss10.Name = "ss10"
        Me.ss10.Visible = False
        '
        'ss11
        '
        Me.ss11.Name = "ss11"
        Me.ss11.Visible = False
        '
        'ss12
        '
        Me.ss12.Name = "ss12"
        Me.ss12.Visible = False
        '
        'ss13
        '
        Me.ss13.Name = "ss13"
        Me.ss13.Visible = False
        '
        'ss14
        '
        Me.ss14.Name = "ss14"
        Me.ss14.Visible = False
        '
        'ss15
        '
        Me.ss15.Name = "ss15"
        Me.ss15.Visible = False
        '
        'ss16
        '
        Me.ss16.Name = "ss16"
        Me.ss16.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 2000
        '
        'Timer3
        '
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
        'Timer23
        '
        Me.Timer23.Interval = 1000
        '
        'Timer24
        '
        Me.Timer24.Interval = 500
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 702)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.seg_rest_Se)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.server)
        Me.Controls.Add(Me.password)
        Me.Controls.Add(Me.ruta_huellas)
        Me.Controls.Add(Me.pass_Ad)
        Me.Controls.Add(Me.pass_usu)
        Me.Controls.Add(Me.seg_ses)
        Me.Controls.Add(Me.accion)
        Me.Controls.Add(Me.usuario_simpel)
        Me.Controls.Add(Me.password_simpel)
        Me.Controls.Add(Me.rut1)
        Me.Controls.Add(Me.rut2)
        Me.Controls.Add(Me.rut3)
        Me.Controls.Add(Me.rut4)
        Me.Controls.Add(Me.rut5)
        Me.Controls.Add(Me.rut6)
        Me.Controls.Add(Me.rut7)
        Me.Controls.Add(Me.rut8)
        Me.Controls.Add(Me.rut9)
        Me.Controls.Add(Me.rut10)
        Me.Controls.Add(Me.rut11)
        Me.Controls.Add(Me.rut12)
        Me.Controls.Add(Me.rut13)
        Me.Controls.Add(Me.rut14)
        Me.Controls.Add(Me.rut15)
        Me.Controls.Add(Me.rut16)
        Me.Controls.Add(Me.np1)
        Me.Controls.Add(Me.np2)
        Me.Controls.Add(Me.np3)
        Me.Controls.Add(Me.np4)
        Me.Controls.Add(Me.np5)
        Me.Controls.Add(Me.np6)
        Me.Controls.Add(Me.np7)
        Me.Controls.Add(Me.np8)
        Me.Controls.Add(Me.np9)
        Me.Controls.Add(Me.np10)
        Me.Controls.Add(Me.np11)
        Me.Controls.Add(Me.np12)
        Me.Controls.Add(Me.np13)
        Me.Controls.Add(Me.np14)
        Me.Controls.Add(Me.np15)
        Me.Controls.Add(Me.np16)
        Me.Controls.Add(Me.tp1)
        Me.Controls.Add(Me.tp2)
        Me.Controls.Add(Me.tp3)
        Me.Controls.Add(Me.tp4)
        Me.Controls.Add(Me.tp5)
        Me.Controls.Add(Me.tp6)
        Me.Controls.Add(Me.tp7)
        Me.Controls.Add(Me.tp8)
        Me.Controls.Add(Me.tp9)
        Me.Controls.Add(Me.tp10)
        Me.Controls.Add(Me.tp11)
        Me.Controls.Add(Me.tp12)
        Me.Controls.Add(Me.tp13)
        Me.Controls.Add(Me.tp14)
        Me.Controls.Add(Me.tp15)
        Me.Controls.Add(Me.tp16)
        Me.Controls.Add(Me.ss1)
        Me.Controls.Add(Me.ss2)
        Me.Controls.Add(Me.ss3)
        Me.Controls.Add(Me.ss4)
        Me.Controls.Add(Me.ss5)
        Me.Controls.Add(Me.ss6)
        Me.Controls.Add(Me.ss7)
        Me.Controls.Add(Me.ss8)
        Me.Controls.Add(Me.ss9)
        Me.Controls.Add(Me.ss10)
        Me.Controls.Add(Me.ss11)
        Me.Controls.Add(Me.ss12)
        Me.Controls.Add(Me.ss13)
        Me.Controls.Add(Me.ss14)
        Me.Controls.Add(Me.ss15)
        Me.Controls.Add(Me.ss16)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BELREZA"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pbd.ResumeLayout(False)
        Me.pbd.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.asis_si, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.asis_no, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.asis_cuidado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.asis_nose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RestaurarDCPRetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarcarFichajeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarcarIncidenciaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IdiomaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EspañolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InglesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ListadoDeFichajesTotalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ConfiguracionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents id As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents pass_usu_Ad As System.Windows.Forms.TextBox
    Friend WithEvents Rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents Rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents ConfiguracionToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pass_Ad As System.Windows.Forms.TextBox
    Friend WithEvents pass_usu As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents pwy1 As System.Windows.Forms.TextBox
    Friend WithEvents pwu2 As System.Windows.Forms.TextBox
    Friend WithEvents pwa2 As System.Windows.Forms.TextBox
    Friend WithEvents pwa1 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents est_Sis As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents nserie As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents soft5 As System.Windows.Forms.Button
    Friend WithEvents soft4 As System.Windows.Forms.Button
    Friend WithEvents soft3 As System.Windows.Forms.Button
End Class
