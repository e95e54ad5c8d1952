<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class altausuario
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(altausuario))
        Me.codalta = New System.Windows.Forms.TextBox()
        Me.nombrealta = New System.Windows.Forms.TextBox()
        Me.apellidosalta = New System.Windows.Forms.TextBox()
        Me.telefonoalta = New System.Windows.Forms.TextBox()
        Me.faltaalta = New System.Windows.Forms.TextBox()
        Me.emailalta = New System.Windows.Forms.TextBox()
        Me.ANACIMIENTOALTA = New System.Windows.Forms.TextBox()
        Me.CARGOALTA = New System.Windows.Forms.TextBox()
        Me.INFOEXTRAALTA = New System.Windows.Forms.TextBox()
        Me.departamentoALTA = New System.Windows.Forms.ComboBox()
        Me.seccionalta = New System.Windows.Forms.ComboBox()
        Me.horarioALTA = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ap4 = New System.Windows.Forms.CheckBox()
        Me.ap3 = New System.Windows.Forms.CheckBox()
        Me.ap2 = New System.Windows.Forms.CheckBox()
        Me.ap1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.min_max = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.u_sim = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.p_sim = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ntarj_mifare = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ap8 = New System.Windows.Forms.CheckBox()
        Me.ap7 = New System.Windows.Forms.CheckBox()
        Me.ap6 = New System.Windows.Forms.CheckBox()
        Me.ap5 = New System.Windows.Forms.CheckBox()
        Me.ap12 = New System.Windows.Forms.CheckBox()
        Me.ap11 = New System.Windows.Forms.CheckBox()
        Me.ap10 = New System.Windows.Forms.CheckBox()
        Me.ap9 = New System.Windows.Forms.CheckBox()
        Me.ap16 = New System.Windows.Forms.CheckBox()
        Me.ap15 = New System.Windows.Forms.CheckBox()
        Me.ap14 = New System.Windows.Forms.CheckBox()
        Me.ap13 = New System.Windows.Forms.CheckBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'codalta
        '
        Me.codalta.Enabled = False
        Me.codalta.Location = New System.Drawing.Point(114, 13)
        Me.codalta.Name = "codalta"
        Me.codalta.Size = New System.Drawing.Size(95, 20)
        Me.codalta.TabIndex = 0
        '
        'nombrealta
        '
        Me.nombrealta.Location = New System.Drawing.Point(114, 47)
        Me.nombrealta.Name = "nombrealta"
        Me.nombrealta.Size = New System.Drawing.Size(217, 20)
        Me.nombrealta.TabIndex = 1
        '
        'apellidosalta
        '
        Me.apellidosalta.Location = New System.Drawing.Point(114, 81)
        Me.apellidosalta.Name = "apellidosalta"
        Me.apellidosalta.Size = New System.Drawing.Size(217, 20)
        Me.apellidosalta.TabIndex = 2
        '
        'telefonoalta
        '
        Me.telefonoalta.Location = New System.Drawing.Point(114, 115)
        Me.telefonoalta.Name = "telefonoalta"
        Me.telefonoalta.Size = New System.Drawing.Size(95, 20)
        Me.telefonoalta.TabIndex = 3
        '
        'faltaalta
        '
        Me.faltaalta.Enabled = False
        Me.faltaalta.Location = New System.Drawing.Point(114, 149)
        Me.faltaalta.Name = "faltaalta"
        Me.faltaalta.Size = New System.Drawing.Size(95, 20)
        Me.faltaalta.TabIndex = 4
        '
        'emailalta
        '
        Me.emailalta.Location = New System.Drawing.Point(114, 183)
        Me.emailalta.Name = "emailalta"
        Me.emailalta.Size = New System.Drawing.Size(217, 20)
        Me.emailalta.TabIndex = 5
        '
        'ANACIMIENTOALTA
        '
        Me.ANACIMIENTOALTA.Location = New System.Drawing.Point(114, 217)
        Me.ANACIMIENTOALTA.Name = "ANACIMIENTOALTA"
        Me.ANACIMIENTOALTA.Size = New System.Drawing.Size(95, 20)
        Me.ANACIMIENTOALTA.TabIndex = 6
        '
        'CARGOALTA
        '
        Me.CARGOALTA.Location = New System.Drawing.Point(114, 251)
        Me.CARGOALTA.Name = "CARGOALTA"
        Me.CARGOALTA.Size = New System.Drawing.Size(400, 20)
        Me.CARGOALTA.TabIndex = 7
        '
        'INFOEXTRAALTA
        '
        Me.INFOEXTRAALTA.Location = New System.Drawing.Point(114, 285)
        Me.INFOEXTRAALTA.Name = "INFOEXTRAALTA"
        Me.INFOEXTRAALTA.Size = New System.Drawing.Size(400, 20)
        Me.INFOEXTRAALTA.TabIndex = 8
        '
        'departamentoALTA
        '
        Me.departamentoALTA.FormattingEnabled = True
        Me.departamentoALTA.Location = New System.Drawing.Point(666, 463)
        Me.departamentoALTA.Name = "departamentoALTA"
        Me.departamentoALTA.Size = New System.Drawing.Size(400, 21)
        Me.departamentoALTA.TabIndex = 9
        Me.departamentoALTA.Visible = False
        '
        'seccionalta
        '
        Me.seccionalta.FormattingEnabled = True
        Me.seccionalta.Location = New System.Drawing.Point(666, 490)
        Me.seccionalta.Name = "seccionalta"
        Me.seccionalta.Size = New System.Drawing.Size(400, 21)
        Me.seccionalta.TabIndex = 10
        Me.seccionalta.Visible = False
        '
        'horarioALTA
        '
        Me.horarioALTA.FormattingEnabled = True
        Me.horarioALTA.Location = New System.Drawing.Point(666, 517)
        Me.horarioALTA.Name = "horarioALTA"
        Me.horarioALTA.Size = New System.Drawing.Size(400, 21)
        Me.horarioALTA.TabIndex = 11
        Me.horarioALTA.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 15)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Codigo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 15)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Nombre (*)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 15)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Apellidos (*)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 15)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Telefono"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 15)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Fecha Alta"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 186)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 15)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Email"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 220)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 15)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Año Nacimiento"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 254)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 15)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Cargo"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 288)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 15)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Info Extra"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(564, 466)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 15)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Departamento"
        Me.Label10.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(564, 493)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 15)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Seccion"
        Me.Label11.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(564, 520)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 15)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Horario"
        Me.Label12.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(254, 496)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(111, 27)
        Me.Button2.TabIndex = 26
        Me.Button2.Text = "Guardar Usuario"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(403, 496)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(111, 27)
        Me.Button3.TabIndex = 27
        Me.Button3.Text = "Cancelar"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(768, 416)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(29, 20)
        Me.Text1.TabIndex = 28
        Me.Text1.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(323, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(191, 201)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 30
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ap16)
        Me.GroupBox1.Controls.Add(Me.ap15)
        Me.GroupBox1.Controls.Add(Me.ap14)
        Me.GroupBox1.Controls.Add(Me.ap13)
        Me.GroupBox1.Controls.Add(Me.ap12)
        Me.GroupBox1.Controls.Add(Me.ap11)
        Me.GroupBox1.Controls.Add(Me.ap10)
        Me.GroupBox1.Controls.Add(Me.ap9)
        Me.GroupBox1.Controls.Add(Me.ap8)
        Me.GroupBox1.Controls.Add(Me.ap7)
        Me.GroupBox1.Controls.Add(Me.ap6)
        Me.GroupBox1.Controls.Add(Me.ap5)
        Me.GroupBox1.Controls.Add(Me.ap4)
        Me.GroupBox1.Controls.Add(Me.ap3)
        Me.GroupBox1.Controls.Add(Me.ap2)
        Me.GroupBox1.Controls.Add(Me.ap1)
        Me.GroupBox1.Location = New System.Drawing.Point(528, 41)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(267, 403)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Acceso a Programas"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(585, 16)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(107, 19)
        Me.CheckBox2.TabIndex = 33
        Me.CheckBox2.Text = "Administrador"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ap4
        '
        Me.ap4.AutoSize = True
        Me.ap4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ap4.Location = New System.Drawing.Point(8, 88)
        Me.ap4.Name = "ap4"
        Me.ap4.Size = New System.Drawing.Size(34, 18)
        Me.ap4.TabIndex = 3
        Me.ap4.Text = "--"
        Me.ap4.UseVisualStyleBackColor = True
        Me.ap4.Visible = False
        '
        'ap3
        '
        Me.ap3.AutoSize = True
        Me.ap3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ap3.Location = New System.Drawing.Point(8, 64)
        Me.ap3.Name = "ap3"
        Me.ap3.Size = New System.Drawing.Size(34, 18)
        Me.ap3.TabIndex = 2
        Me.ap3.Text = "--"
        Me.ap3.UseVisualStyleBackColor = True
        Me.ap3.Visible = False
        '
        'ap2
        '
        Me.ap2.AutoSize = True
        Me.ap2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ap2.Location = New System.Drawing.Point(8, 41)
        Me.ap2.Name = "ap2"
        Me.ap2.Size = New System.Drawing.Size(34, 18)
        Me.ap2.TabIndex = 1
        Me.ap2.Text = "--"
        Me.ap2.UseVisualStyleBackColor = True
        Me.ap2.Visible = False
        '
        'ap1
        '
        Me.ap1.AutoSize = True
        Me.ap1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ap1.Location = New System.Drawing.Point(8, 18)
        Me.ap1.Name = "ap1"
        Me.ap1.Size = New System.Drawing.Size(34, 18)
        Me.ap1.TabIndex = 0
        Me.ap1.Text = "--"
        Me.ap1.UseVisualStyleBackColor = True
        Me.ap1.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(291, 12)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(61, 19)
        Me.CheckBox1.TabIndex = 24
        Me.CheckBox1.Text = "Activo"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(327, 418)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(149, 15)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "Minutos Maximos Sesion"
        '
        'min_max
        '
        Me.min_max.Location = New System.Drawing.Point(479, 416)
        Me.min_max.Name = "min_max"
        Me.min_max.Size = New System.Drawing.Size(35, 20)
        Me.min_max.TabIndex = 33
        Me.min_max.Text = "10"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.u_sim)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.p_sim)
        Me.GroupBox2.Location = New System.Drawing.Point(114, 320)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(400, 64)
        Me.GroupBox2.TabIndex = 39
        Me.GroupBox2.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(6, 10)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(200, 15)
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "Datos Acceso Usuario / Password"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(35, 41)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 15)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "Usuario:"
        '
        'u_sim
        '
        Me.u_sim.Location = New System.Drawing.Point(91, 38)
        Me.u_sim.Name = "u_sim"
        Me.u_sim.Size = New System.Drawing.Size(100, 20)
        Me.u_sim.TabIndex = 34
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(213, 41)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 15)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "Password:"
        '
        'p_sim
        '
        Me.p_sim.Location = New System.Drawing.Point(284, 38)
        Me.p_sim.Name = "p_sim"
        Me.p_sim.Size = New System.Drawing.Size(100, 20)
        Me.p_sim.TabIndex = 32
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(12, 418)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 15)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "Nº Tarjeta (*)"
        '
        'ntarj_mifare
        '
        Me.ntarj_mifare.Location = New System.Drawing.Point(114, 416)
        Me.ntarj_mifare.Name = "ntarj_mifare"
        Me.ntarj_mifare.Size = New System.Drawing.Size(95, 20)
        Me.ntarj_mifare.TabIndex = 40
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(16, 502)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(142, 15)
        Me.Label18.TabIndex = 42
        Me.Label18.Text = "(*) Campos Obligatorios"
        '
        'ap8
        '
        Me.ap8.AutoSize = True
        Me.ap8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ap8.Location = New System.Drawing.Point(8, 181)
        Me.ap8.Name = "ap8"
        Me.ap8.Size = New System.Drawing.Size(34, 18)
        Me.ap8.TabIndex = 7
        Me.ap8.Text = "--"
        Me.ap8.UseVisualStyleBackColor = True
        Me.ap8.Visible = False
        '
        'ap7
        '
        Me.ap7.AutoSize = True
        Me.ap7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ap7.Location = New System.Drawing.Point(8, 157)
        Me.ap7.Name = "ap7"
        Me.ap7.Size = New System.Drawing.Size(34, 18)
        Me.ap7.TabIndex = 6
        Me.ap7.Text = "--"
        Me.ap7.UseVisualStyleBackColor = True
        Me.ap7.Visible = False
        '
        'ap6
        '
        Me.ap6.AutoSize = True
        Me.ap6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ap6.Location = New System.Drawing.Point(8, 134)
        Me.ap6.Name = "ap6"
        Me.ap6.Size = New System.Drawing.Size(34, 18)
        Me.ap6.TabIndex = 5
        Me.ap6.Text = "--"
        Me.ap6.UseVisualStyleBackColor = True
        Me.ap6.Visible = False
        '
        'ap5
        '
        Me.ap5.AutoSize = True
        Me.ap5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ap5.Location = New System.Drawing.Point(8, 111)
        Me.ap5.Name = "ap5"
        Me.ap5.Size = New System.Drawing.Size(34, 18)
        Me.ap5.TabIndex = 4
        Me.ap5.Text = "--"
        Me.ap5.UseVisualStyleBackColor = True
        Me.ap5.Visible = False
        '
        'ap12
        '
        Me.ap12.AutoSize = True
        Me.ap12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ap12.Location = New System.Drawing.Point(8, 274)
        Me.ap12.Name = "ap12"
        Me.ap12.Size = New System.Drawing.Size(34, 18)
        Me.ap12.TabIndex = 11
        Me.ap12.Text = "--"
        Me.ap12.UseVisualStyleBackColor = True
        Me.ap12.Visible = False
        '
        'ap11
        '
        Me.ap11.AutoSize = True
        Me.ap11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ap11.Location = New System.Drawing.Point(8, 250)
        Me.ap11.Name = "ap11"
        Me.ap11.Size = New System.Drawing.Size(34, 18)
        Me.ap11.TabIndex = 10
        Me.ap11.Text = "--"
        Me.ap11.UseVisualStyleBackColor = True
        Me.ap11.Visible = False
        '
        'ap10
        '
        Me.ap10.AutoSize = True
        Me.ap10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ap10.Location = New System.Drawing.Point(8, 227)
        Me.ap10.Name = "ap10"
        Me.ap10.Size = New System.Drawing.Size(34, 18)
        Me.ap10.TabIndex = 9
        Me.ap10.Text = "--"
        Me.ap10.UseVisualStyleBackColor = True
        Me.ap10.Visible = False
        '
        'ap9
        '
        Me.ap9.AutoSize = True
        Me.ap9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ap9.Location = New System.Drawing.Point(8, 204)
        Me.ap9.Name = "ap9"
        Me.ap9.Size = New System.Drawing.Size(34, 18)
        Me.ap9.TabIndex = 8
        Me.ap9.Text = "--"
        Me.ap9.UseVisualStyleBackColor = True
        Me.ap9.Visible = False
        '
        'ap16
        '
        Me.ap16.AutoSize = True
        Me.ap16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ap16.Location = New System.Drawing.Point(8, 367)
        Me.ap16.Name = "ap16"
        Me.ap16.Size = New System.Drawing.Size(34, 18)
        Me.ap16.TabIndex = 15
        Me.ap16.Text = "--"
        Me.ap16.UseVisualStyleBackColor = True
        Me.ap16.Visible = False
        '
        'ap15
        '
        Me.ap15.AutoSize = True
        Me.ap15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ap15.Location = New System.Drawing.Point(8, 343)
        Me.ap15.Name = "ap15"
        Me.ap15.Size = New System.Drawing.Size(34, 18)
        Me.ap15.TabIndex = 14
        Me.ap15.Text = "--"
        Me.ap15.UseVisualStyleBackColor = True
        Me.ap15.Visible = False
        '
        'ap14
        '
        Me.ap14.AutoSize = True
        Me.ap14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ap14.Location = New System.Drawing.Point(8, 320)
        Me.ap14.Name = "ap14"
        Me.ap14.Size = New System.Drawing.Size(34, 18)
        Me.ap14.TabIndex = 13
        Me.ap14.Text = "--"
        Me.ap14.UseVisualStyleBackColor = True
        Me.ap14.Visible = False
        '
        'ap13
        '
        Me.ap13.AutoSize = True
        Me.ap13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ap13.Location = New System.Drawing.Point(8, 297)
        Me.ap13.Name = "ap13"
        Me.ap13.Size = New System.Drawing.Size(34, 18)
        Me.ap13.TabIndex = 12
        Me.ap13.Text = "--"
        Me.ap13.UseVisualStyleBackColor = True
        Me.ap13.Visible = False
        '
        'altausuario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(809, 545)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ntarj_mifare)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.min_max)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.horarioALTA)
        Me.Controls.Add(Me.seccionalta)
        Me.Controls.Add(Me.departamentoALTA)
        Me.Controls.Add(Me.INFOEXTRAALTA)
        Me.Controls.Add(Me.CARGOALTA)
        Me.Controls.Add(Me.ANACIMIENTOALTA)
        Me.Controls.Add(Me.emailalta)
        Me.Controls.Add(Me.faltaalta)
        Me.Controls.Add(Me.telefonoalta)
        Me.Controls.Add(Me.apellidosalta)
        Me.Controls.Add(Me.nombrealta)
        Me.Controls.Add(Me.codalta)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "altausuario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "    Alta de usuario"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents codalta As System.Windows.Forms.TextBox
    Friend WithEvents nombrealta As System.Windows.Forms.TextBox
    Friend WithEvents apellidosalta As System.Windows.Forms.TextBox
    Friend WithEvents telefonoalta As System.Windows.Forms.TextBox
    Friend WithEvents faltaalta As System.Windows.Forms.TextBox
    Friend WithEvents emailalta As System.Windows.Forms.TextBox
    Friend WithEvents ANACIMIENTOALTA As System.Windows.Forms.TextBox
    Friend WithEvents CARGOALTA As System.Windows.Forms.TextBox
    Friend WithEvents INFOEXTRAALTA As System.Windows.Forms.TextBox
    Friend WithEvents departamentoALTA As System.Windows.Forms.ComboBox
    Friend WithEvents seccionalta As System.Windows.Forms.ComboBox
    Friend WithEvents horarioALTA As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ap4 As System.Windows.Forms.CheckBox
    Friend WithEvents ap3 As System.Windows.Forms.CheckBox
    Friend WithEvents ap2 As System.Windows.Forms.CheckBox
    Friend WithEvents ap1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents min_max As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents u_sim As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents p_sim As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ntarj_mifare As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ap16 As System.Windows.Forms.CheckBox
    Friend WithEvents ap15 As System.Windows.Forms.CheckBox
    Friend WithEvents ap14 As System.Windows.Forms.CheckBox
    Friend WithEvents ap13 As System.Windows.Forms.CheckBox
    Friend WithEvents ap12 As System.Windows.Forms.CheckBox
    Friend WithEvents ap11 As System.Windows.Forms.CheckBox
    Friend WithEvents ap10 As System.Windows.Forms.CheckBox
    Friend WithEvents ap9 As System.Windows.Forms.CheckBox
    Friend WithEvents ap8 As System.Windows.Forms.CheckBox
    Friend WithEvents ap7 As System.Windows.Forms.CheckBox
    Friend WithEvents ap6 As System.Windows.Forms.CheckBox
    Friend WithEvents ap5 As System.Windows.Forms.CheckBox
End Class
