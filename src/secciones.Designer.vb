<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class secciones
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.depsec = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.codseccion = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.descseccion = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGrid3 = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.depsecn = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.codseccionn = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.descseccionn = New System.Windows.Forms.TextBox()
        Me.guarsec = New System.Windows.Forms.Button()
        CType(Me.DataGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Departamento"
        '
        'depsec
        '
        Me.depsec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.depsec.FormattingEnabled = True
        Me.depsec.Location = New System.Drawing.Point(160, 12)
        Me.depsec.Name = "depsec"
        Me.depsec.Size = New System.Drawing.Size(250, 21)
        Me.depsec.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Codigo de Seccion"
        '
        'codseccion
        '
        Me.codseccion.Location = New System.Drawing.Point(160, 39)
        Me.codseccion.Name = "codseccion"
        Me.codseccion.ReadOnly = True
        Me.codseccion.Size = New System.Drawing.Size(80, 20)
        Me.codseccion.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Decripcion de Seccion"
        '
        'descseccion
        '
        Me.descseccion.Location = New System.Drawing.Point(160, 65)
        Me.descseccion.Name = "descseccion"
        Me.descseccion.Size = New System.Drawing.Size(250, 20)
        Me.descseccion.TabIndex = 5
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(420, 63)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Añadir"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DataGrid3
        '
        Me.DataGrid3.AllowUserToAddRows = False
        Me.DataGrid3.AllowUserToDeleteRows = False
        Me.DataGrid3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid3.Location = New System.Drawing.Point(12, 95)
        Me.DataGrid3.Name = "DataGrid3"
        Me.DataGrid3.ReadOnly = True
        Me.DataGrid3.Size = New System.Drawing.Size(538, 200)
        Me.DataGrid3.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 310)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Departamento"
        '
        'depsecn
        '
        Me.depsecn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.depsecn.FormattingEnabled = True
        Me.depsecn.Location = New System.Drawing.Point(160, 307)
        Me.depsecn.Name = "depsecn"
        Me.depsecn.Size = New System.Drawing.Size(250, 21)
        Me.depsecn.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 337)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Codigo de Seccion"
        '
        'codseccionn
        '
        Me.codseccionn.Location = New System.Drawing.Point(160, 334)
        Me.codseccionn.Name = "codseccionn"
        Me.codseccionn.ReadOnly = True
        Me.codseccionn.Size = New System.Drawing.Size(80, 20)
        Me.codseccionn.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 363)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Descripcion de Seccion"
        '
        'descseccionn
        '
        Me.descseccionn.Location = New System.Drawing.Point(160, 360)
        Me.descseccionn.Name = "descseccionn"
        Me.descseccionn.Size = New System.Drawing.Size(250, 20)
        Me.descseccionn.TabIndex = 13
        '
        'guarsec
        '
        Me.guarsec.Enabled = False
        Me.guarsec.Location = New System.Drawing.Point(420, 358)
        Me.guarsec.Name = "guarsec"
        Me.guarsec.Size = New System.Drawing.Size(130, 23)
        Me.guarsec.TabIndex = 14
        Me.guarsec.Text = "Modificar Seccion"
        Me.guarsec.UseVisualStyleBackColor = True
        '
        'secciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(562, 395)
        Me.Controls.Add(Me.guarsec)
        Me.Controls.Add(Me.descseccionn)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.codseccionn)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.depsecn)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DataGrid3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.descseccion)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.codseccion)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.depsec)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "secciones"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Secciones"
        CType(Me.DataGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents depsec As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents codseccion As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents descseccion As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGrid3 As System.Windows.Forms.DataGridView
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents depsecn As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents codseccionn As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents descseccionn As System.Windows.Forms.TextBox
    Friend WithEvents guarsec As System.Windows.Forms.Button
End Class
