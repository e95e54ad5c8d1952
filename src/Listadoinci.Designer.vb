<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Listadoinci
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.usuariosempa = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.fechalistadosemp1 = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.fechalistadosemp2 = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DataGrid4 = New System.Windows.Forms.DataGridView()
        Me.thoras = New System.Windows.Forms.Label()
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Mostrar Incidencias de"
        '
        'usuariosempa
        '
        Me.usuariosempa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.usuariosempa.FormattingEnabled = True
        Me.usuariosempa.Location = New System.Drawing.Point(12, 31)
        Me.usuariosempa.Name = "usuariosempa"
        Me.usuariosempa.Size = New System.Drawing.Size(220, 21)
        Me.usuariosempa.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(244, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Desde el"
        '
        'fechalistadosemp1
        '
        Me.fechalistadosemp1.CustomFormat = "yyyy-MM-dd"
        Me.fechalistadosemp1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.fechalistadosemp1.Location = New System.Drawing.Point(244, 31)
        Me.fechalistadosemp1.Name = "fechalistadosemp1"
        Me.fechalistadosemp1.Size = New System.Drawing.Size(100, 20)
        Me.fechalistadosemp1.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(356, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Hasta el"
        '
        'fechalistadosemp2
        '
        Me.fechalistadosemp2.CustomFormat = "yyyy-MM-dd"
        Me.fechalistadosemp2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.fechalistadosemp2.Location = New System.Drawing.Point(356, 31)
        Me.fechalistadosemp2.Name = "fechalistadosemp2"
        Me.fechalistadosemp2.Size = New System.Drawing.Size(100, 20)
        Me.fechalistadosemp2.TabIndex = 5
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(468, 26)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 30)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Buscar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(564, 26)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(110, 30)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Exportar a Excel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'DataGrid4
        '
        Me.DataGrid4.AllowUserToAddRows = False
        Me.DataGrid4.AllowUserToDeleteRows = False
        Me.DataGrid4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid4.Location = New System.Drawing.Point(12, 67)
        Me.DataGrid4.Name = "DataGrid4"
        Me.DataGrid4.ReadOnly = True
        Me.DataGrid4.Size = New System.Drawing.Size(760, 360)
        Me.DataGrid4.TabIndex = 8
        '
        'thoras
        '
        Me.thoras.AutoSize = True
        Me.thoras.Location = New System.Drawing.Point(12, 437)
        Me.thoras.Name = "thoras"
        Me.thoras.Size = New System.Drawing.Size(200, 13)
        Me.thoras.TabIndex = 9
        Me.thoras.Text = "Total Horas en Incidencias"
        '
        'Listadoinci
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 467)
        Me.Controls.Add(Me.thoras)
        Me.Controls.Add(Me.DataGrid4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.fechalistadosemp2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.fechalistadosemp1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.usuariosempa)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Listadoinci"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listado de Incidencias"
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents usuariosempa As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents fechalistadosemp1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents fechalistadosemp2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents DataGrid4 As System.Windows.Forms.DataGridView
    Friend WithEvents thoras As System.Windows.Forms.Label
End Class
