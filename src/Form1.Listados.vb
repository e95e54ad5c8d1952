Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Web.Mail
Imports System.Management
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub llenarincidencias()
        listinci.linci.Items.Clear()
        Select Case idioma
            Case 0
                listinci.linci.Items.Add("Escoja Tipo de Incidencia")
            Case 1
                listinci.linci.Items.Add("Select Type of Incidence")
        End Select
        listinci.linci.SelectedIndex = 0
        If DBCon IsNot Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        Dim drr As IDataReader
        Dim cmd As New MySqlCommand
        cmd.Connection = DBCon
        cmd.CommandText = "SELECT * FROM tipos_incidencia"
        cmd.CommandType = CommandType.Text
        Try
            drr = cmd.ExecuteReader
        Catch
            ListBox1.Items.Add("Error " & Err.Description)
            DBCon.Close()
            Exit Sub
        End Try
        While drr.Read
            listinci.linci.Items.Add((drr.Item("id") & " - " & drr.Item("descripcion")))
        End While
        drr = Nothing
        DBCon.Close()
    End Sub
    Public Sub regincidencia()
        textcompro.Text = ""
        tipo = "Incidencia"
        Dim result As String
        Dim huella As String
        result = UserIdentify(huella)
    End Sub
    Private Sub ListadoDeFichaesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListadoDeFichaesToolStripMenuItem.Click
        llenarusuarios()
        listfich.ShowDialog()
    End Sub
    Private Sub llenarusuarios()
        listfich.usuarioslistados.Items.Clear()
        fichemp.usuariosempa.Items.Clear()
        Listadoinci.usuariosempa.Items.Clear()

        Select Case idioma
            Case 0
                listfich.usuarioslistados.Items.Add("Todos los usuarios")
                fichemp.usuariosempa.Items.Add("Seleccionar un usuario")
                Listadoinci.usuariosempa.Items.Add("Seleccionar un usuario")
            Case 1
                listfich.usuarioslistados.Items.Add("All Users")
                fichemp.usuariosempa.Items.Add("Select User")
                Listadoinci.usuariosempa.Items.Add("Select User")
        End Select
        listfich.usuarioslistados.SelectedIndex = 0
        fichemp.usuariosempa.SelectedIndex = 0
        Listadoinci.usuariosempa.SelectedIndex = 0
        If DBCon IsNot Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        Dim drr As IDataReader
        Dim cmd As New MySqlCommand

        cmd.Connection = DBCon
        cmd.CommandText = "SELECT * FROM usuarios"
        cmd.CommandType = CommandType.Text
        Try
            drr = cmd.ExecuteReader
        Catch
            ListBox1.Items.Add("Error " & Err.Description)
            Exit Sub
        End Try
        While drr.Read
            listfich.usuarioslistados.Items.Add((drr.Item("id") & " - " & drr.Item("nombre")))
            fichemp.usuariosempa.Items.Add((drr.Item("id") & " - " & drr.Item("nombre")))
            Listadoinci.usuariosempa.Items.Add((drr.Item("id") & " - " & drr.Item("nombre")))
        End While
        drr = Nothing
        DBCon.Close()
    End Sub
    Public Sub showgrid4()
        Dim n As Integer
        If DBCon IsNot Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        Dim columnas As Integer = 1
        With listfich
            Dim mydata As MySqlDataAdapter
            Dim drr As IDataReader
            Dim dat As DataSet
            Dim cmd As New MySqlCommand
            If .usuarioslistados.SelectedIndex = 0 Then
                cmd.CommandText = "SELECT * FROM fichajes where fecha between @fecha1 And @fecha2"
                cmd.Parameters.AddWithValue("@fecha1", .fechalistados1.Text)
                cmd.Parameters.AddWithValue("@fecha2", .fechalistados2.Text)
            Else
                cmd.CommandText = "SELECT usuario,fecha,hora,ES FROM fichajes where (codusuario = @codusuario)and (fecha between @fecha1 And @fecha2)"
                cmd.Parameters.AddWithValue("@codusuario", Split(.usuarioslistados.Text, " - ")(0))
                cmd.Parameters.AddWithValue("@fecha1", .fechalistados1.Text)
                cmd.Parameters.AddWithValue("@fecha2", .fechalistados2.Text)
            End If
            cmd.CommandType = CommandType.Text
            cmd.Connection = DBCon
            mydata = New MySqlDataAdapter(cmd)
            dat = New DataSet
            mydata.Fill(dat)

            .DataGrid4.DataSource = dat.Tables(0).DefaultView
            dat = Nothing
            DBCon.Close()
            If DBCon IsNot Nothing Then
                DBCon.Close()
            End If
            DBCon.Open()
            n = .DataGrid4.RowCount
            If n Mod 2 = 0 Then
                columnas = CInt(n / 2)
            Else
                columnas = CInt((n + 1) / 2)
            End If
            Dim cmd2 As New MySqlCommand
            cmd2.Connection = DBCon
            If .usuarioslistados.SelectedIndex = 0 Then
                cmd2.CommandText = "SELECT * FROM fichajes where fecha between @fecha1 And @fecha2"
                cmd2.Parameters.AddWithValue("@fecha1", .fechalistados1.Text)
                cmd2.Parameters.AddWithValue("@fecha2", .fechalistados2.Text)
            Else
                cmd2.CommandText = "SELECT usuario,fecha,hora,ES FROM fichajes where (codusuario = @codusuario)and (fecha between @fecha1 And @fecha2)"
                cmd2.Parameters.AddWithValue("@codusuario", Split(.usuarioslistados.Text, " - ")(0))
                cmd2.Parameters.AddWithValue("@fecha1", .fechalistados1.Text)
                cmd2.Parameters.AddWithValue("@fecha2", .fechalistados2.Text)
            End If
            cmd2.CommandType = CommandType.Text
            Try
                drr = cmd2.ExecuteReader
            Catch
                ListBox1.Items.Add("Error " & Err.Description)
                Exit Sub
            End Try

            DBCon.Close()
        End With
    End Sub
    Private Sub ListadoDeUsuariosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListadoDeUsuariosToolStripMenuItem.Click
        llenardepartamentos()
        llenarseccioneslistado()
        llenarnumhorariosalta()
        SHOWDATA()
        showgrid()
        listusu.ShowDialog()
    End Sub
    Private Sub llenarseccioneslistado()
        With listusu
            .seccion.Items.Clear()
            Select Case idioma
                Case 0
                    .seccion.Items.Add("Escoja Seccion")
                Case 1
                    .seccion.Items.Add("Select Section")
            End Select
            If DBCon IsNot Nothing Then
                DBCon.Close()
            End If
            DBCon.Open()
            Dim drr As IDataReader
            Dim cmd As New MySqlCommand
            cmd.Connection = DBCon
            cmd.CommandText = "SELECT * FROM secciones"
            cmd.CommandType = CommandType.Text
            Try
                drr = cmd.ExecuteReader
            Catch
                ListBox1.Items.Add("Error " & Err.Description)
                Exit Sub
            End Try
            While drr.Read
                .seccion.Items.Add((drr.Item("seccion")))
            End While
            drr = Nothing
            DBCon.Close()
        End With
    End Sub
    Private Sub SHOWDATA()
        With listusu
            If DBCon IsNot Nothing Then
                DBCon.Close()
            End If
            DBCon.Open()
            Dim drr As IDataReader
            Dim cmd As New MySqlCommand
            Dim activar As Integer
            cmd.Connection = DBCon
            cmd.CommandText = "SELECT * FROM usuarios"
            cmd.CommandType = CommandType.Text
            Try
                drr = cmd.ExecuteReader
            Catch
                ListBox1.Items.Add("Error " & Err.Description)
                Exit Sub
            End Try
            While drr.Read
                .cod.Text = drr.Item("id")
                .nombre.Text = drr.Item("nombre")
                Try
                    .apellidos.Text = drr.Item("APELLIDOS")
                Catch
                End Try
                .telefono.Text = drr.Item("telefono") & ""
                .email.Text = drr.Item("email") & ""
                .falta.Text = drr.Item("fechaalta") & ""
                .CARGO.Text = drr.Item("CARGO") & ""
                .ANACIMIENTO.Text = drr.Item("ANACIMIENTO") & ""
                .INFOEXTRA.Text = drr.Item("INFOEXTRA") & ""
                .horario.SelectedIndex = CInt(drr.Item("HORARIO"))
                .departamento.SelectedIndex = drr.Item("DEPARTAMENTO")
                Try
                    .seccion.SelectedIndex = drr.Item("seccion")
                Catch
                End Try
                activar = drr.Item("activo")
                If activar = 1 Then
                    .Activo.Checked = True
                Else
                    .Activo.Checked = False
                End If
            End While
            drr = Nothing
            DBCon.Close()
        End With
    End Sub
    Public Sub showgrid()
        With listusu
            Dim cmd As New MySqlCommand
            If DBCon IsNot Nothing Then
                DBCon.Close()
            End If
            DBCon.Open()
            cmd.Connection = DBCon
            cmd.CommandText = "SELECT * FROM usuarios"
            cmd.CommandType = CommandType.Text
            cmd.Connection = DBCon
            Dim sqlAdapter1 As New MySqlDataAdapter(cmd)
            Dim DBDS As DataSet
            DBDS = New DataSet
            Try
                sqlAdapter1.Fill(DBDS)
                .DataGrid1.DataSource = DBDS.Tables(0).DefaultView
            Catch
                ListBox1.Items.Add("Error " & Err.Description)
            End Try
            DBCon.Close()
        End With
    End Sub
    Public Sub guardarlistusuarios()
        With listusu
            Dim ap1tex, ap2tex, ap3tex, ap4tex, ap5tex, ap6tex, ap7tex, ap8tex, ap9tex, ap10tex, _
            ap11tex, ap12tex, ap13tex, ap14tex, ap15tex, ap16tex, activar As String
            Dim activo As Integer
            Dim administrador As Integer
            If .ap1.Checked = True Then
                ap1tex = 1
            Else
                ap1tex = 0
            End If
            If .ap2.Checked = True Then
                ap2tex = 1
            Else
                ap2tex = 0
            End If
            If .ap3.Checked = True Then
                ap3tex = 1
            Else
                ap3tex = 0
            End If
            If .ap4.Checked = True Then
                ap4tex = 1
            Else
                ap4tex = 0
            End If
            If .ap5.Checked = True Then
                ap5tex = 1
            Else
                ap5tex = 0
            End If
            If .ap6.Checked = True Then
                ap6tex = 1
            Else
                ap6tex = 0
            End If
            If .ap7.Checked = True Then
                ap7tex = 1
            Else
                ap7tex = 0
            End If
            If .ap8.Checked = True Then
                ap8tex = 1
            Else
                ap8tex = 0
            End If
            If .ap9.Checked = True Then
                ap9tex = 1
            Else
                ap9tex = 0
            End If
            If .ap10.Checked = True Then
                ap10tex = 1
            Else
                ap10tex = 0
            End If
            If .ap11.Checked = True Then
                ap11tex = 1
            Else
                ap11tex = 0
            End If
            If .ap12.Checked = True Then
                ap12tex = 1
            Else
                ap12tex = 0
            End If
            If .ap13.Checked = True Then
                ap13tex = 1
            Else
                ap13tex = 0
            End If
            If .ap14.Checked = True Then
                ap14tex = 1
            Else
                ap14tex = 0
            End If
            If .ap15.Checked = True Then
                ap15tex = 1
            Else
                ap15tex = 0
            End If
            If .ap16.Checked = True Then
                ap16tex = 1
            Else
                ap16tex = 0
            End If
            If .Activo.Checked = True Then
                activo = 1
            Else
                activo = 0
            End If
            If .CheckBox2.Checked = True Then
                administrador = 1
            Else
                administrador = 0
            End If
            If DBCon IsNot Nothing Then
                DBCon.Close()
            End If
            DBCon.Open()
            Dim cmd As New MySqlCommand
            cmd.CommandText = "update USUARIOS set ap1 ='" & ap1tex & "',ap2 ='" & ap2tex & "',ap3 ='" & ap3tex & "',ap4 ='" & ap4tex & "',ap5 ='" & ap5tex _
            & "',ap6 ='" & ap6tex & "',ap7 ='" & ap7tex & "',ap8='" & ap8tex & "',ap9 ='" & ap9tex & "',ap10 ='" & ap10tex _
            & "',ap11 ='" & ap11tex & "',ap12 ='" & ap12tex & "',ap13 ='" & ap13tex & "',ap14 ='" & ap14tex & "',ap15 ='" & ap15tex _
            & "',ap16 ='" & ap16tex & "', n_tarjeta = @n_tarjeta, usuario=@usuario, password =@password,min_max = @min_max, administrador = '" & administrador & "',nombre= @nombre, apellidos = @apellidos, telefono = @telefono, cargo = @cargo, infoextra = @infoextra, activo = '" & activo _
            & "' Where ID = @id"
            cmd.Parameters.AddWithValue("@n_tarjeta", .ntarj_mifare.Text)
            cmd.Parameters.AddWithValue("@usuario", .u_sim.Text)
            cmd.Parameters.AddWithValue("@password", .p_sim.Text)
            cmd.Parameters.AddWithValue("@min_max", .min_max.Text)
            cmd.Parameters.AddWithValue("@nombre", .nombre.Text)
            cmd.Parameters.AddWithValue("@apellidos", .apellidos.Text)
            cmd.Parameters.AddWithValue("@telefono", .telefono.Text)
            cmd.Parameters.AddWithValue("@cargo", .CARGO.Text)
            cmd.Parameters.AddWithValue("@infoextra", .INFOEXTRA.Text)
            cmd.Parameters.AddWithValue("@id", .cod.Text)
            cmd.CommandType = CommandType.Text
            cmd.Connection = DBCon
            cmd.ExecuteNonQuery()
            DBCon.Close()
            showgrid()
        End With
    End Sub
    Private Sub ListadoDeFichajesEmparejadosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListadoDeFichajesEmparejadosToolStripMenuItem.Click
        llenarusuarios()
        fichemp.ShowDialog()
    End Sub

End Class
