<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class listusu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(listusu))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Activo = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.horario = New System.Windows.Forms.ComboBox()
        Me.seccion = New System.Windows.Forms.ComboBox()
        Me.departamento = New System.Windows.Forms.ComboBox()
        Me.INFOEXTRA = New System.Windows.Forms.TextBox()
        Me.CARGO = New System.Windows.Forms.TextBox()
        Me.ANACIMIENTO = New System.Windows.Forms.TextBox()
        Me.email = New System.Windows.Forms.TextBox()
        Me.falta = New System.Windows.Forms.TextBox()
        Me.telefono = New System.Windows.Forms.TextBox()
        Me.apellidos = New System.Windows.Forms.TextBox()
        Me.nombre = New System.Windows.Forms.TextBox()
        Me.cod = New System.Windows.Forms.TextBox()
        Me.guar = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.modi = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.DataGrid1 = New System.Windows.Forms.DataGridView()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.min_max = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ntarj_mifare = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.u_sim = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.p_sim = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ap16 = New System.Windows.Forms.CheckBox()
        Me.ap15 = New System.Windows.Forms.CheckBox()
        Me.ap14 = New System.Windows.Forms.CheckBox()
        Me.ap13 = New System.Windows.Forms.CheckBox()
        Me.ap12 = New System.Windows.Forms.CheckBox()
        Me.ap11 = New System.Windows.Forms.CheckBox()
        Me.ap10 = New System.Windows.Forms.CheckBox()
        Me.ap9 = New System.Windows.Forms.CheckBox()
        Me.ap8 = New System.Windows.Forms.CheckBox()
        Me.ap7 = New System.Windows.Forms.CheckBox()
        Me.ap6 = New System.Windows.Forms.CheckBox()
        Me.ap5 = New System.Windows.Forms.CheckBox()
        Me.ap4 = New System.Windows.Forms.CheckBox()
        Me.ap3 = New System.Windows.Forms.CheckBox()
        Me.ap2 = New System.Windows.Forms.CheckBox()
        Me.ap1 = New System.Windows.Forms.CheckBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Activo
        '
        Me.Activo.AutoSize = True
        Me.Activo.Checked = True
        Me.Activo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Activo.Enabled = False
        Me.Activo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Activo.Location = New System.Drawing.Point(277, 11)
        Me.Activo.Name = "Activo"
        Me.Activo.Size = New System.Drawing.Size(61, 19)
        Me.Activo.TabIndex = 49
        Me.Activo.Text = "Activo"
        Me.Activo.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(609, 324)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 13)
        Me.Label12.TabIndex = 48
        Me.Label12.Text = "Horario"
        Me.Label12.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(609, 301)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 13)
        Me.Label11.TabIndex = 47
        Me.Label11.Text = "Seccion"
        Me.Label11.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(609, 278)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 13)
        Me.Label10.TabIndex = 46
        Me.Label10.Text = "Departamento"
        Me.Label10.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 224)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 15)
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "Info Extra"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(15, 195)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 15)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Cargo"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 170)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 15)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "Año Nacimiento"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(15, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 15)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "Email"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(15, 118)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 15)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Fecha Alta"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 94)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 15)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "Telefono"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(15, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 15)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Apellidos"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Nombre"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 15)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Codigo"
        '
        'horario
        '
        Me.horario.Enabled = False
        Me.horario.FormattingEnabled = True
        Me.horario.Location = New System.Drawing.Point(700, 321)
        Me.horario.Name = "horario"
        Me.horario.Size = New System.Drawing.Size(400, 21)
        Me.horario.TabIndex = 36
        Me.horario.Visible = False
        '
        'seccion
        '
        Me.seccion.Enabled = False
        Me.seccion.FormattingEnabled = True
        Me.seccion.Location = New System.Drawing.Point(700, 298)
        Me.seccion.Name = "seccion"
        Me.seccion.Size = New System.Drawing.Size(400, 21)
        Me.seccion.TabIndex = 35
        Me.seccion.Visible = False
        '
        'departamento
        '
        Me.departamento.Enabled = False
        Me.departamento.FormattingEnabled = True
        Me.departamento.Location = New System.Drawing.Point(700, 275)
        Me.departamento.Name = "departamento"
        Me.departamento.Size = New System.Drawing.Size(400, 21)
        Me.departamento.TabIndex = 34
        Me.departamento.Visible = False
        '
        'INFOEXTRA
        '
        Me.INFOEXTRA.Enabled = False
        Me.INFOEXTRA.Location = New System.Drawing.Point(116, 221)
        Me.INFOEXTRA.Name = "INFOEXTRA"
        Me.INFOEXTRA.Size = New System.Drawing.Size(355, 20)
        Me.INFOEXTRA.TabIndex = 33
        '
        'CARGO
        '
        Me.CARGO.Enabled = False
        Me.CARGO.Location = New System.Drawing.Point(116, 192)
        Me.CARGO.Name = "CARGO"
        Me.CARGO.Size = New System.Drawing.Size(355, 20)
        Me.CARGO.TabIndex = 32
        '
        'ANACIMIENTO
        '
        Me.ANACIMIENTO.Enabled = False
        Me.ANACIMIENTO.Location = New System.Drawing.Point(116, 167)
        Me.ANACIMIENTO.Name = "ANACIMIENTO"
        Me.ANACIMIENTO.Size = New System.Drawing.Size(95, 20)
        Me.ANACIMIENTO.TabIndex = 31
        '
        'email
        '
        Me.email.Enabled = False
        Me.email.Location = New System.Drawing.Point(116, 141)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(217, 20)
        Me.email.TabIndex = 30
        '
        'falta
        '
        Me.falta.Enabled = False
        Me.falta.Location = New System.Drawing.Point(116, 115)
        Me.falta.Name = "falta"
        Me.falta.Size = New System.Drawing.Size(95, 20)
        Me.falta.TabIndex = 29
        '
        'telefono
        '
        Me.telefono.Enabled = False
        Me.telefono.Location = New System.Drawing.Point(116, 90)
        Me.telefono.Name = "telefono"
        Me.telefono.Size = New System.Drawing.Size(95, 20)
        Me.telefono.TabIndex = 28
        '
        'apellidos
        '
        Me.apellidos.Enabled = False
        Me.apellidos.Location = New System.Drawing.Point(116, 64)
        Me.apellidos.Name = "apellidos"
        Me.apellidos.Size = New System.Drawing.Size(217, 20)
        Me.apellidos.TabIndex = 27
        '
        'nombre
        '
        Me.nombre.Enabled = False
        Me.nombre.Location = New System.Drawing.Point(116, 39)
        Me.nombre.Name = "nombre"
        Me.nombre.Size = New System.Drawing.Size(217, 20)
        Me.nombre.TabIndex = 26
        '
        'cod
        '
        Me.cod.Enabled = False
        Me.cod.Location = New System.Drawing.Point(116, 11)
        Me.cod.Name = "cod"
        Me.cod.Size = New System.Drawing.Size(95, 20)
        Me.cod.TabIndex = 25
        '
        'guar
        '
        Me.guar.Enabled = False
        Me.guar.Location = New System.Drawing.Point(97, 372)
        Me.guar.Name = "guar"
        Me.guar.Size = New System.Drawing.Size(84, 29)
        Me.guar.TabIndex = 51
        Me.guar.Text = "Guardar"
        Me.guar.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(378, 372)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(99, 29)
        Me.Button1.TabIndex = 52
        Me.Button1.Text = "Cancelar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(358, 53)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(113, 106)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 53
        Me.PictureBox1.TabStop = False
        '
        'modi
        '
        Me.modi.Location = New System.Drawing.Point(7, 372)
        Me.modi.Name = "modi"
        Me.modi.Size = New System.Drawing.Size(84, 29)
        Me.modi.TabIndex = 54
        Me.modi.Text = "Modificar"
        Me.modi.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(187, 372)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(94, 29)
        Me.Button2.TabIndex = 58
        Me.Button2.Text = "Borrar Usuario"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(603, 394)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(93, 20)
        Me.Text1.TabIndex = 60
        Me.Text1.Visible = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(287, 372)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(85, 29)
        Me.Button5.TabIndex = 83
        Me.Button5.Text = "Exportar"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowUserToAddRows = False
        Me.DataGrid1.AllowUserToDeleteRows = False
        Me.DataGrid1.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGrid1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGrid1.Location = New System.Drawing.Point(11, 407)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid1.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGrid1.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGrid1.Size = New System.Drawing.Size(762, 234)
        Me.DataGrid1.TabIndex = 84
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(375, 12)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(107, 19)
        Me.CheckBox2.TabIndex = 85
        Me.CheckBox2.Text = "Administrador"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(274, 251)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(149, 15)
        Me.Label14.TabIndex = 87
        Me.Label14.Text = "Minutos Maximos Sesion"
        '
        'min_max
        '
        Me.min_max.Location = New System.Drawing.Point(436, 249)
        Me.min_max.Name = "min_max"
        Me.min_max.Size = New System.Drawing.Size(35, 20)
        Me.min_max.TabIndex = 86
        Me.min_max.Text = "10"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(15, 252)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 15)
        Me.Label13.TabIndex = 90
        Me.Label13.Text = "Nº Tarjeta (*):"
        '
        'ntarj_mifare
        '
        Me.ntarj_mifare.Location = New System.Drawing.Point(116, 249)
        Me.ntarj_mifare.Name = "ntarj_mifare"
        Me.ntarj_mifare.Size = New System.Drawing.Size(95, 20)
        Me.ntarj_mifare.TabIndex = 89
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.u_sim)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.p_sim)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 276)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(400, 64)
        Me.GroupBox2.TabIndex = 91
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
        Me.p_sim.UseSystemPasswordChar = True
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
        Me.GroupBox1.Location = New System.Drawing.Point(487, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(286, 387)
        Me.GroupBox1.TabIndex = 92
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Acceso a Programas"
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
        'listusu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(784, 650)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ntarj_mifare)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.min_max)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.modi)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.guar)
        Me.Controls.Add(Me.Activo)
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
        Me.Controls.Add(Me.horario)
        Me.Controls.Add(Me.seccion)
        Me.Controls.Add(Me.departamento)
        Me.Controls.Add(Me.INFOEXTRA)
        Me.Controls.Add(Me.CARGO)
        Me.Controls.Add(Me.ANACIMIENTO)
        Me.Controls.Add(Me.email)
        Me.Controls.Add(Me.falta)
        Me.Controls.Add(Me.telefono)
        Me.Controls.Add(Me.apellidos)
        Me.Controls.Add(Me.nombre)
        Me.Controls.Add(Me.cod)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "listusu"
        Me.Opacity = 0.9R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Listado de Usuarios"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Activo As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents horario As System.Windows.Forms.ComboBox
    Friend WithEvents seccion As System.Windows.Forms.ComboBox
    Friend WithEvents departamento As System.Windows.Forms.ComboBox
    Friend WithEvents INFOEXTRA As System.Windows.Forms.TextBox
    Friend WithEvents CARGO As System.Windows.Forms.TextBox
    Friend WithEvents ANACIMIENTO As System.Windows.Forms.TextBox
    Friend WithEvents email As System.Windows.Forms.TextBox
    Friend WithEvents falta As System.Windows.Forms.TextBox
    Friend WithEvents telefono As System.Windows.Forms.TextBox
    Friend WithEvents apellidos As System.Windows.Forms.TextBox
    Friend WithEvents nombre As System.Windows.Forms.TextBox
    Friend WithEvents cod As System.Windows.Forms.TextBox
    Friend WithEvents guar As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents modi As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents min_max As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ntarj_mifare As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents u_sim As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents p_sim As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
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
    Friend WithEvents ap4 As System.Windows.Forms.CheckBox
    Friend WithEvents ap3 As System.Windows.Forms.CheckBox
    Friend WithEvents ap2 As System.Windows.Forms.CheckBox
    Friend WithEvents ap1 As System.Windows.Forms.CheckBox
End Class
