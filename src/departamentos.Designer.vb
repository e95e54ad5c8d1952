<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class departamentos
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
        Me.coddepartamento = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.descdepartamento = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGrid2 = New System.Windows.Forms.DataGridView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.coddepartamenton = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.descdepartamenton = New System.Windows.Forms.TextBox()
        Me.guardep = New System.Windows.Forms.Button()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Codigo de Departamento"
        '
        'coddepartamento
        '
        Me.coddepartamento.Location = New System.Drawing.Point(180, 12)
        Me.coddepartamento.Name = "coddepartamento"
        Me.coddepartamento.ReadOnly = True
        Me.coddepartamento.Size = New System.Drawing.Size(80, 20)
        Me.coddepartamento.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Descripcion de Departamento"
        '
        'descdepartamento
        '
        Me.descdepartamento.Location = New System.Drawing.Point(180, 38)
        Me.descdepartamento.Name = "descdepartamento"
        Me.descdepartamento.Size = New System.Drawing.Size(220, 20)
        Me.descdepartamento.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(410, 36)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(140, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Añadir"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DataGrid2
        '
        Me.DataGrid2.AllowUserToAddRows = False
        Me.DataGrid2.AllowUserToDeleteRows = False
        Me.DataGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid2.Location = New System.Drawing.Point(12, 70)
        Me.DataGrid2.Name = "DataGrid2"
        Me.DataGrid2.ReadOnly = True
        Me.DataGrid2.Size = New System.Drawing.Size(538, 220)
        Me.DataGrid2.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 305)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(121, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Codigo de Departamento"
        '
        'coddepartamenton
        '
        Me.coddepartamenton.Location = New System.Drawing.Point(180, 302)
        Me.coddepartamenton.Name = "coddepartamenton"
        Me.coddepartamenton.ReadOnly = True
        Me.coddepartamenton.Size = New System.Drawing.Size(80, 20)
        Me.coddepartamenton.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 331)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Descripcion de Departamento"
        '
        'descdepartamenton
        '
        Me.descdepartamenton.Location = New System.Drawing.Point(180, 328)
        Me.descdepartamenton.Name = "descdepartamenton"
        Me.descdepartamenton.Size = New System.Drawing.Size(220, 20)
        Me.descdepartamenton.TabIndex = 9
        '
        'guardep
        '
        Me.guardep.Enabled = False
        Me.guardep.Location = New System.Drawing.Point(410, 326)
        Me.guardep.Name = "guardep"
        Me.guardep.Size = New System.Drawing.Size(140, 23)
        Me.guardep.TabIndex = 10
        Me.guardep.Text = "Modificar Departamento"
        Me.guardep.UseVisualStyleBackColor = True
        '
        'departamentos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(562, 362)
        Me.Controls.Add(Me.guardep)
        Me.Controls.Add(Me.descdepartamenton)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.coddepartamenton)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DataGrid2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.descdepartamento)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.coddepartamento)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "departamentos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Departamentos"
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents coddepartamento As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents descdepartamento As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents coddepartamenton As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents descdepartamenton As System.Windows.Forms.TextBox
    Friend WithEvents guardep As System.Windows.Forms.Button
End Class
