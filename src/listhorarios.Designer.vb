<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class listhorarios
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.snhorario = New System.Windows.Forms.ComboBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.hentr1_0 = New System.Windows.Forms.TextBox()
        Me.hsal1_0 = New System.Windows.Forms.TextBox()
        Me.hentr2_0 = New System.Windows.Forms.TextBox()
        Me.hsal2_0 = New System.Windows.Forms.TextBox()
        Me.labo_0 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.hentr1_1 = New System.Windows.Forms.TextBox()
        Me.hsal1_1 = New System.Windows.Forms.TextBox()
        Me.hentr2_1 = New System.Windows.Forms.TextBox()
        Me.hsal2_1 = New System.Windows.Forms.TextBox()
        Me.labo_1 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.hentr1_2 = New System.Windows.Forms.TextBox()
        Me.hsal1_2 = New System.Windows.Forms.TextBox()
        Me.hentr2_2 = New System.Windows.Forms.TextBox()
        Me.hsal2_2 = New System.Windows.Forms.TextBox()
        Me.labo_2 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.hentr1_3 = New System.Windows.Forms.TextBox()
        Me.hsal1_3 = New System.Windows.Forms.TextBox()
        Me.hentr2_3 = New System.Windows.Forms.TextBox()
        Me.hsal2_3 = New System.Windows.Forms.TextBox()
        Me.labo_3 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.hentr1_4 = New System.Windows.Forms.TextBox()
        Me.hsal1_4 = New System.Windows.Forms.TextBox()
        Me.hentr2_4 = New System.Windows.Forms.TextBox()
        Me.hsal2_4 = New System.Windows.Forms.TextBox()
        Me.labo_4 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.hentr1_5 = New System.Windows.Forms.TextBox()
        Me.hsal1_5 = New System.Windows.Forms.TextBox()
        Me.hentr2_5 = New System.Windows.Forms.TextBox()
        Me.hsal2_5 = New System.Windows.Forms.TextBox()
        Me.labo_5 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.hentr1_6 = New System.Windows.Forms.TextBox()
        Me.hsal1_6 = New System.Windows.Forms.TextBox()
        Me.hentr2_6 = New System.Windows.Forms.TextBox()
        Me.hsal2_6 = New System.Windows.Forms.TextBox()
        Me.labo_6 = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.snhorario)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 60)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Seleccione"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.hentr1_0)
        Me.GroupBox2.Controls.Add(Me.hsal1_0)
        Me.GroupBox2.Controls.Add(Me.hentr2_0)
        Me.GroupBox2.Controls.Add(Me.hsal2_0)
        Me.GroupBox2.Controls.Add(Me.labo_0)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.hentr1_1)
        Me.GroupBox2.Controls.Add(Me.hsal1_1)
        Me.GroupBox2.Controls.Add(Me.hentr2_1)
        Me.GroupBox2.Controls.Add(Me.hsal2_1)
        Me.GroupBox2.Controls.Add(Me.labo_1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.hentr1_2)
        Me.GroupBox2.Controls.Add(Me.hsal1_2)
        Me.GroupBox2.Controls.Add(Me.hentr2_2)
        Me.GroupBox2.Controls.Add(Me.hsal2_2)
        Me.GroupBox2.Controls.Add(Me.labo_2)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.hentr1_3)
        Me.GroupBox2.Controls.Add(Me.hsal1_3)
        Me.GroupBox2.Controls.Add(Me.hentr2_3)
        Me.GroupBox2.Controls.Add(Me.hsal2_3)
        Me.GroupBox2.Controls.Add(Me.labo_3)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.hentr1_4)
        Me.GroupBox2.Controls.Add(Me.hsal1_4)
        Me.GroupBox2.Controls.Add(Me.hentr2_4)
        Me.GroupBox2.Controls.Add(Me.hsal2_4)
        Me.GroupBox2.Controls.Add(Me.labo_4)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.hentr1_5)
        Me.GroupBox2.Controls.Add(Me.hsal1_5)
        Me.GroupBox2.Controls.Add(Me.hentr2_5)
        Me.GroupBox2.Controls.Add(Me.hsal2_5)
        Me.GroupBox2.Controls.Add(Me.labo_5)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.hentr1_6)
        Me.GroupBox2.Controls.Add(Me.hsal1_6)
        Me.GroupBox2.Controls.Add(Me.hentr2_6)
        Me.GroupBox2.Controls.Add(Me.hsal2_6)
        Me.GroupBox2.Controls.Add(Me.labo_6)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Visible = False
        Me.GroupBox2.Size = New System.Drawing.Size(560, 290)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Informacion del Horario"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(98, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Seleccione Horario"
        '
        'snhorario
        '
        Me.snhorario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.snhorario.FormattingEnabled = True
        Me.snhorario.Location = New System.Drawing.Point(130, 22)
        Me.snhorario.Name = "snhorario"
        Me.snhorario.Size = New System.Drawing.Size(120, 21)
        Me.snhorario.TabIndex = 1
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(270, 20)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(90, 23)
        Me.Button5.TabIndex = 2
        Me.Button5.Text = "Siguiente"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Horario Nº"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(98, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(98, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Primera Entrada"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(188, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Primera Salida"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(278, 45)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Segunda Entrada"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(368, 45)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 13)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Segunda Salida"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(458, 45)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Dia Laborable"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Lunes"
        '
        'hentr1_0
        '
        Me.hentr1_0.Location = New System.Drawing.Point(98, 65)
        Me.hentr1_0.Name = "hentr1_0"
        Me.hentr1_0.Size = New System.Drawing.Size(80, 20)
        Me.hentr1_0.TabIndex = 8
        '
        'hsal1_0
        '
        Me.hsal1_0.Location = New System.Drawing.Point(188, 65)
        Me.hsal1_0.Name = "hsal1_0"
        Me.hsal1_0.Size = New System.Drawing.Size(80, 20)
        Me.hsal1_0.TabIndex = 9
        '
        'hentr2_0
        '
        Me.hentr2_0.Location = New System.Drawing.Point(278, 65)
        Me.hentr2_0.Name = "hentr2_0"
        Me.hentr2_0.Size = New System.Drawing.Size(80, 20)
        Me.hentr2_0.TabIndex = 10
        '
        'hsal2_0
        '
        Me.hsal2_0.Location = New System.Drawing.Point(368, 65)
        Me.hsal2_0.Name = "hsal2_0"
        Me.hsal2_0.Size = New System.Drawing.Size(80, 20)
        Me.hsal2_0.TabIndex = 11
        '
        'labo_0
        '
        Me.labo_0.AutoSize = True
        Me.labo_0.Location = New System.Drawing.Point(488, 68)
        Me.labo_0.Name = "labo_0"
        Me.labo_0.Size = New System.Drawing.Size(15, 14)
        Me.labo_0.TabIndex = 12
        Me.labo_0.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Martes"
        '
        'hentr1_1
        '
        Me.hentr1_1.Location = New System.Drawing.Point(98, 91)
        Me.hentr1_1.Name = "hentr1_1"
        Me.hentr1_1.Size = New System.Drawing.Size(80, 20)
        Me.hentr1_1.TabIndex = 14
        '
        'hsal1_1
        '
        Me.hsal1_1.Location = New System.Drawing.Point(188, 91)
        Me.hsal1_1.Name = "hsal1_1"
        Me.hsal1_1.Size = New System.Drawing.Size(80, 20)
        Me.hsal1_1.TabIndex = 15
        '
        'hentr2_1
        '
        Me.hentr2_1.Location = New System.Drawing.Point(278, 91)
        Me.hentr2_1.Name = "hentr2_1"
        Me.hentr2_1.Size = New System.Drawing.Size(80, 20)
        Me.hentr2_1.TabIndex = 16
        '
        'hsal2_1
        '
        Me.hsal2_1.Location = New System.Drawing.Point(368, 91)
        Me.hsal2_1.Name = "hsal2_1"
        Me.hsal2_1.Size = New System.Drawing.Size(80, 20)
        Me.hsal2_1.TabIndex = 17
        '
        'labo_1
        '
        Me.labo_1.AutoSize = True
        Me.labo_1.Location = New System.Drawing.Point(488, 94)
        Me.labo_1.Name = "labo_1"
        Me.labo_1.Size = New System.Drawing.Size(15, 14)
        Me.labo_1.TabIndex = 18
        Me.labo_1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Miercoles"
        '
        'hentr1_2
        '
        Me.hentr1_2.Location = New System.Drawing.Point(98, 117)
        Me.hentr1_2.Name = "hentr1_2"
        Me.hentr1_2.Size = New System.Drawing.Size(80, 20)
        Me.hentr1_2.TabIndex = 20
        '
        'hsal1_2
        '
        Me.hsal1_2.Location = New System.Drawing.Point(188, 117)
        Me.hsal1_2.Name = "hsal1_2"
        Me.hsal1_2.Size = New System.Drawing.Size(80, 20)
        Me.hsal1_2.TabIndex = 21
        '
        'hentr2_2
        '
        Me.hentr2_2.Location = New System.Drawing.Point(278, 117)
        Me.hentr2_2.Name = "hentr2_2"
        Me.hentr2_2.Size = New System.Drawing.Size(80, 20)
        Me.hentr2_2.TabIndex = 22
        '
        'hsal2_2
        '
        Me.hsal2_2.Location = New System.Drawing.Point(368, 117)
        Me.hsal2_2.Name = "hsal2_2"
        Me.hsal2_2.Size = New System.Drawing.Size(80, 20)
        Me.hsal2_2.TabIndex = 23
        '
        'labo_2
        '
        Me.labo_2.AutoSize = True
        Me.labo_2.Location = New System.Drawing.Point(488, 120)
        Me.labo_2.Name = "labo_2"
        Me.labo_2.Size = New System.Drawing.Size(15, 14)
        Me.labo_2.TabIndex = 24
        Me.labo_2.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Jueves"
        '
        'hentr1_3
        '
        Me.hentr1_3.Location = New System.Drawing.Point(98, 143)
        Me.hentr1_3.Name = "hentr1_3"
        Me.hentr1_3.Size = New System.Drawing.Size(80, 20)
        Me.hentr1_3.TabIndex = 26
        '
        'hsal1_3
        '
        Me.hsal1_3.Location = New System.Drawing.Point(188, 143)
        Me.hsal1_3.Name = "hsal1_3"
        Me.hsal1_3.Size = New System.Drawing.Size(80, 20)
        Me.hsal1_3.TabIndex = 27
        '
        'hentr2_3
        '
        Me.hentr2_3.Location = New System.Drawing.Point(278, 143)
        Me.hentr2_3.Name = "hentr2_3"
        Me.hentr2_3.Size = New System.Drawing.Size(80, 20)
        Me.hentr2_3.TabIndex = 28
        '
        'hsal2_3
        '
        Me.hsal2_3.Location = New System.Drawing.Point(368, 143)
        Me.hsal2_3.Name = "hsal2_3"
        Me.hsal2_3.Size = New System.Drawing.Size(80, 20)
        Me.hsal2_3.TabIndex = 29
        '
        'labo_3
        '
        Me.labo_3.AutoSize = True
        Me.labo_3.Location = New System.Drawing.Point(488, 146)
        Me.labo_3.Name = "labo_3"
        Me.labo_3.Size = New System.Drawing.Size(15, 14)
        Me.labo_3.TabIndex = 30
        Me.labo_3.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 172)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Viernes"
        '
        'hentr1_4
        '
        Me.hentr1_4.Location = New System.Drawing.Point(98, 169)
        Me.hentr1_4.Name = "hentr1_4"
        Me.hentr1_4.Size = New System.Drawing.Size(80, 20)
        Me.hentr1_4.TabIndex = 32
        '
        'hsal1_4
        '
        Me.hsal1_4.Location = New System.Drawing.Point(188, 169)
        Me.hsal1_4.Name = "hsal1_4"
        Me.hsal1_4.Size = New System.Drawing.Size(80, 20)
        Me.hsal1_4.TabIndex = 33
        '
        'hentr2_4
        '
        Me.hentr2_4.Location = New System.Drawing.Point(278, 169)
        Me.hentr2_4.Name = "hentr2_4"
        Me.hentr2_4.Size = New System.Drawing.Size(80, 20)
        Me.hentr2_4.TabIndex = 34
        '
        'hsal2_4
        '
        Me.hsal2_4.Location = New System.Drawing.Point(368, 169)
        Me.hsal2_4.Name = "hsal2_4"
        Me.hsal2_4.Size = New System.Drawing.Size(80, 20)
        Me.hsal2_4.TabIndex = 35
        '
        'labo_4
        '
        Me.labo_4.AutoSize = True
        Me.labo_4.Location = New System.Drawing.Point(488, 172)
        Me.labo_4.Name = "labo_4"
        Me.labo_4.Size = New System.Drawing.Size(15, 14)
        Me.labo_4.TabIndex = 36
        Me.labo_4.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 198)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Sabado"
        '
        'hentr1_5
        '
        Me.hentr1_5.Location = New System.Drawing.Point(98, 195)
        Me.hentr1_5.Name = "hentr1_5"
        Me.hentr1_5.Size = New System.Drawing.Size(80, 20)
        Me.hentr1_5.TabIndex = 38
        '
        'hsal1_5
        '
        Me.hsal1_5.Location = New System.Drawing.Point(188, 195)
        Me.hsal1_5.Name = "hsal1_5"
        Me.hsal1_5.Size = New System.Drawing.Size(80, 20)
        Me.hsal1_5.TabIndex = 39
        '
        'hentr2_5
        '
        Me.hentr2_5.Location = New System.Drawing.Point(278, 195)
        Me.hentr2_5.Name = "hentr2_5"
        Me.hentr2_5.Size = New System.Drawing.Size(80, 20)
        Me.hentr2_5.TabIndex = 40
        '
        'hsal2_5
        '
        Me.hsal2_5.Location = New System.Drawing.Point(368, 195)
        Me.hsal2_5.Name = "hsal2_5"
        Me.hsal2_5.Size = New System.Drawing.Size(80, 20)
        Me.hsal2_5.TabIndex = 41
        '
        'labo_5
        '
        Me.labo_5.AutoSize = True
        Me.labo_5.Location = New System.Drawing.Point(488, 198)
        Me.labo_5.Name = "labo_5"
        Me.labo_5.Size = New System.Drawing.Size(15, 14)
        Me.labo_5.TabIndex = 42
        Me.labo_5.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 224)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "Domingo"
        '
        'hentr1_6
        '
        Me.hentr1_6.Location = New System.Drawing.Point(98, 221)
        Me.hentr1_6.Name = "hentr1_6"
        Me.hentr1_6.Size = New System.Drawing.Size(80, 20)
        Me.hentr1_6.TabIndex = 44
        '
        'hsal1_6
        '
        Me.hsal1_6.Location = New System.Drawing.Point(188, 221)
        Me.hsal1_6.Name = "hsal1_6"
        Me.hsal1_6.Size = New System.Drawing.Size(80, 20)
        Me.hsal1_6.TabIndex = 45
        '
        'hentr2_6
        '
        Me.hentr2_6.Location = New System.Drawing.Point(278, 221)
        Me.hentr2_6.Name = "hentr2_6"
        Me.hentr2_6.Size = New System.Drawing.Size(80, 20)
        Me.hentr2_6.TabIndex = 46
        '
        'hsal2_6
        '
        Me.hsal2_6.Location = New System.Drawing.Point(368, 221)
        Me.hsal2_6.Name = "hsal2_6"
        Me.hsal2_6.Size = New System.Drawing.Size(80, 20)
        Me.hsal2_6.TabIndex = 47
        '
        'labo_6
        '
        Me.labo_6.AutoSize = True
        Me.labo_6.Location = New System.Drawing.Point(488, 224)
        Me.labo_6.Name = "labo_6"
        Me.labo_6.Size = New System.Drawing.Size(15, 14)
        Me.labo_6.TabIndex = 48
        Me.labo_6.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(330, 255)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(120, 23)
        Me.Button2.TabIndex = 49
        Me.Button2.Text = "Guardar Cambios"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(460, 255)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(90, 23)
        Me.Button4.TabIndex = 50
        Me.Button4.Text = "Atras"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(482, 310)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(90, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Cancelar"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'listhorarios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 345)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "listhorarios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listado de Horarios"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents snhorario As System.Windows.Forms.ComboBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents hentr1_0 As System.Windows.Forms.TextBox
    Friend WithEvents hsal1_0 As System.Windows.Forms.TextBox
    Friend WithEvents hentr2_0 As System.Windows.Forms.TextBox
    Friend WithEvents hsal2_0 As System.Windows.Forms.TextBox
    Friend WithEvents labo_0 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents hentr1_1 As System.Windows.Forms.TextBox
    Friend WithEvents hsal1_1 As System.Windows.Forms.TextBox
    Friend WithEvents hentr2_1 As System.Windows.Forms.TextBox
    Friend WithEvents hsal2_1 As System.Windows.Forms.TextBox
    Friend WithEvents labo_1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents hentr1_2 As System.Windows.Forms.TextBox
    Friend WithEvents hsal1_2 As System.Windows.Forms.TextBox
    Friend WithEvents hentr2_2 As System.Windows.Forms.TextBox
    Friend WithEvents hsal2_2 As System.Windows.Forms.TextBox
    Friend WithEvents labo_2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents hentr1_3 As System.Windows.Forms.TextBox
    Friend WithEvents hsal1_3 As System.Windows.Forms.TextBox
    Friend WithEvents hentr2_3 As System.Windows.Forms.TextBox
    Friend WithEvents hsal2_3 As System.Windows.Forms.TextBox
    Friend WithEvents labo_3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents hentr1_4 As System.Windows.Forms.TextBox
    Friend WithEvents hsal1_4 As System.Windows.Forms.TextBox
    Friend WithEvents hentr2_4 As System.Windows.Forms.TextBox
    Friend WithEvents hsal2_4 As System.Windows.Forms.TextBox
    Friend WithEvents labo_4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents hentr1_5 As System.Windows.Forms.TextBox
    Friend WithEvents hsal1_5 As System.Windows.Forms.TextBox
    Friend WithEvents hentr2_5 As System.Windows.Forms.TextBox
    Friend WithEvents hsal2_5 As System.Windows.Forms.TextBox
    Friend WithEvents labo_5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents hentr1_6 As System.Windows.Forms.TextBox
    Friend WithEvents hsal1_6 As System.Windows.Forms.TextBox
    Friend WithEvents hentr2_6 As System.Windows.Forms.TextBox
    Friend WithEvents hsal2_6 As System.Windows.Forms.TextBox
    Friend WithEvents labo_6 As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
