Option Strict Off
Option Explicit On

Imports System.Drawing.Imaging
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Management

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Public Function UserIdentify(ByVal sUserFIR As String) As String

        Dim sToken As String
        Dim Mtoken As String
        Mtoken = sUserFIR


        If Not Mtoken = "" Then
            textcompro2.Text = ""


            If DBCon IsNot Nothing Then
                DBCon.Close()
            End If
            DBCon.Open()

            Dim MyDataReader3 As MySql.Data.MySqlClient.MySqlDataReader
            Dim DBCmd3 As MySql.Data.MySqlClient.MySqlCommand



            DBCmd3 = New MySql.Data.MySqlClient.MySqlCommand


            DBCmd3.Connection = DBCon
            DBCmd3.CommandText = "SELECT * FROM usuarios where n_tarjeta = @n_tarjeta;"
            DBCmd3.Parameters.AddWithValue("@n_tarjeta", Mtoken)
            DBCmd3.CommandType = CommandType.Text

            Try

                MyDataReader3 = DBCmd3.ExecuteReader()

            Catch
                ListBox1.Items.Add("Error " & Err.Description)
                Exit Function
            End Try

            Dim idusuario As Integer

NCLASE:

            Dim infoC As String
            Dim infoD As String
            Dim infoA As String
            Dim usuario As String
            Dim pelnevex1 As String
            Dim pelnevex2 As String
            Dim pelnevex3 As String
            Dim pelnevex4 As String
            Dim pelnevex5 As String

            Dim pelnevex6 As String
            Dim pelnevex7 As String
            Dim pelnevex8 As String
            Dim pelnevex9 As String
            Dim pelnevex10 As String
            Dim pelnevex11 As String
            Dim pelnevex12 As String
            Dim pelnevex13 As String
            Dim pelnevex14 As String
            Dim pelnevex15 As String
            Dim pelnevex16 As String

            Dim administrador As Integer
            If MyDataReader3.Read = True Then


                idusuario = CInt(MyDataReader3("id"))
                textcompro.Text = idusuario
                textcompro2.Text = CStr(MyDataReader3("Nombre"))
                administrador = CInt(MyDataReader3("administrador"))


                pelnevex1 = CStr(MyDataReader3("ap1"))
                pelnevex2 = CStr(MyDataReader3("ap2"))
                pelnevex3 = CStr(MyDataReader3("ap3"))
                pelnevex4 = CStr(MyDataReader3("ap4"))
                pelnevex5 = CStr(MyDataReader3("ap5"))
                pelnevex6 = CStr(MyDataReader3("ap6"))
                pelnevex7 = CStr(MyDataReader3("ap7"))
                pelnevex8 = CStr(MyDataReader3("ap8"))
                pelnevex9 = CStr(MyDataReader3("ap9"))
                pelnevex10 = CStr(MyDataReader3("ap10"))
                pelnevex11 = CStr(MyDataReader3("ap11"))
                pelnevex12 = CStr(MyDataReader3("ap12"))
                pelnevex13 = CStr(MyDataReader3("ap13"))
                pelnevex14 = CStr(MyDataReader3("ap14"))
                pelnevex15 = CStr(MyDataReader3("ap15"))
                pelnevex16 = CStr(MyDataReader3("ap16"))

                Try

                    usuario_simpel.Text = CStr(MyDataReader3("usuario"))
                    password_simpel.Text = CStr(MyDataReader3("password"))

                Catch ex As Exception

                End Try

                Try

                    seg_ses.Text = 60 * Int(MyDataReader3("min_max"))


                Catch

                End Try

                GoTo NCLASE

            End If

            MyDataReader3 = Nothing
            DBCon.Close()



            If (Not textcompro2.Text = "Desconocido") And (Not textcompro2.Text = "") Then

                'aqui va lo de la anotacion en la BD.

                anotar_fichaje(CStr(idusuario), accion.Text)

            Else
                GoTo actuar
            End If


            recuperar_confiterminales()

            If Not pelnevex1 = "1" Then

                soft1.Visible = False
                Timer5.Enabled = False
            End If

            If Not pelnevex2 = "1" Then


                soft2.Visible = False
                Timer8.Enabled = False

            End If

            If Not pelnevex3 = "1" Then

                soft3.Visible = False
                Timer9.Enabled = False

            End If
            If Not pelnevex4 = "1" Then

                soft4.Visible = False
                Timer10.Enabled = False
            End If
            If Not pelnevex5 = "1" Then

                soft5.Visible = False
                Timer11.Enabled = False
            End If
            If Not pelnevex6 = "1" Then

                soft6.Visible = False
                Timer12.Enabled = False
            End If
            If Not pelnevex7 = "1" Then

                soft7.Visible = False
                Timer13.Enabled = False
            End If
            If Not pelnevex8 = "1" Then

                soft8.Visible = False
                Timer14.Enabled = False
            End If
            If Not pelnevex9 = "1" Then

                soft9.Visible = False
                Timer15.Enabled = False
            End If
            If Not pelnevex10 = "1" Then

                soft10.Visible = False
                Timer16.Enabled = False
            End If
            If Not pelnevex11 = "1" Then

                soft11.Visible = False
                Timer17.Enabled = False
            End If
            If Not pelnevex12 = "1" Then

                soft12.Visible = False
                Timer18.Enabled = False
            End If
            If Not pelnevex13 = "1" Then

                soft13.Visible = False
                Timer19.Enabled = False
            End If
            If Not pelnevex14 = "1" Then

                soft14.Visible = False
                Timer20.Enabled = False
            End If
            If Not pelnevex15 = "1" Then

                soft15.Visible = False
                Timer21.Enabled = False
            End If
            If Not pelnevex16 = "1" Then

                soft16.Visible = False
                Timer22.Enabled = False
            End If

            seg_rest_Se.Text = seg_ses.Text

            Timer7.Enabled = True

            Button1.Visible = False
            Label19.Visible = True
            seg_rest_Se.Visible = True

            Button2.Visible = True

            ses_Sesion = 0
            GroupBox7.Visible = True


            If administrador = 1 Then

                es_admin = True
                GroupBox6.Visible = True
                ConfiguracionToolStripMenuItem.Visible = True
                BaseDeDatosToolStripMenuItem.Visible = True
                FichajesToolStripMenuItem.Visible = True
                UsuariosToolStripMenuItem.Visible = True
                HorariosToolStripMenuItem.Visible = True
                DepartamentosToolStripMenuItem.Visible = True
                GroupBox8.Visible = True
                est_Sis.Text = "Sistema Desbloqueado Administracion: Logeado: " & textcompro2.Text

                ListBox1.Items.Add("Sistema Desbloqueado Administracion: Logeado: " & textcompro2.Text & " " & Now.ToString)


            Else
                es_admin = False

                est_Sis.Text = "Sistema Desbloqueado: Logeado: " & textcompro2.Text

                ListBox1.Items.Add("Sistema Desbloqueado: Logeado: " & textcompro2.Text & " " & Now.ToString)
                GroupBox6.Visible = False
                GroupBox8.Visible = False
                HorariosToolStripMenuItem.Visible = False

                ConfiguracionToolStripMenuItem.Visible = False
                BaseDeDatosToolStripMenuItem.Visible = False
                FichajesToolStripMenuItem.Visible = False
                DepartamentosToolStripMenuItem.Visible = False
                UsuariosToolStripMenuItem.Visible = False

            End If


            Button2.Enabled = True



        Else

actuar:

            GroupBox7.Visible = False
            GroupBox6.Visible = False
            GroupBox8.Visible = False
            HorariosToolStripMenuItem.Visible = False
            ConfiguracionToolStripMenuItem.Visible = False
            BaseDeDatosToolStripMenuItem.Visible = False
            FichajesToolStripMenuItem.Visible = False
            DepartamentosToolStripMenuItem.Visible = False
            UsuariosToolStripMenuItem.Visible = False
            textcompro.Text = "----"
            textcompro2.Text = "Desconocido"
            altausuario.ntarj_mifare.Text = Mtoken
            listusu.ntarj_mifare.Text = Mtoken
            est_Sis.Text = "Sistema Bloqueado: Logeado: Usuario no reconocido"

            Timer7.Enabled = False
            Button2.Visible = False
            es_admin = False
            Button1.Visible = True

            Label19.Visible = False
            seg_rest_Se.Visible = False

        End If

        Return UserIdentify

    End Function

    Public Function buscar_usuario_password(ByVal usu As String, ByVal pass As String) As String

        'recuparo usuarios usados password usuarios...

        Dim bu As String
        Dim usuario As String = usu
        Dim n_tarjeta_local As String = ""


        bu = ""
        textcompro2.Text = ""

        If DBCon IsNot Nothing Then
            DBCon.Close()
        End If

        DBCon.Open()

        Dim Comando As MySql.Data.MySqlClient.MySqlCommand

        Dim MyDataReader3 As MySql.Data.MySqlClient.MySqlDataReader
        Dim DBCmd3 As MySql.Data.MySqlClient.MySqlCommand

        Dim i As Integer

        DBCmd3 = New MySql.Data.MySqlClient.MySqlCommand
        DBCmd3.Connection = DBCon
        DBCmd3.CommandText = "SELECT * FROM usuarios where usuario = @usuario;"
        DBCmd3.Parameters.AddWithValue("@usuario", usuario)
        DBCmd3.CommandType = CommandType.Text

        Try

            MyDataReader3 = DBCmd3.ExecuteReader()
        Catch
            ListBox1.Items.Add("Error " & Err.Description)
            Return bu
        End Try
        Dim infoC As String

        While MyDataReader3.Read = True
            Try
                If pass = MyDataReader3("password") Then

                    bu = MyDataReader3("n_tarjeta")

                Else
                    bu = ""

                End If


            Catch ex As Exception
            End Try

        End While

        MyDataReader3 = Nothing

        DBCon.Close()

        Return bu

    End Function

    Private Sub AltaDeUsuarioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AltaDeUsuarioToolStripMenuItem.Click

        altausuario.faltaalta.Text = Format(Now.Date, "yyyy-MM-dd")

        llenardepartamentos()
        llenarseccionesalta()

        llenarnumhorariosalta()
        ultid()

        altausuario.ShowDialog()


    End Sub

    Private Sub llenardepartamentos()

        altausuario.departamentoALTA.Items.Clear()

        secciones.depsec.Items.Clear()
        secciones.depsecn.Items.Clear()

        listusu.departamento.Items.Clear()

        Select Case idioma

            Case 0
                altausuario.departamentoALTA.Items.Add("Escoja Departamento")
                secciones.depsec.Items.Add("Escoja Departamento")
                secciones.depsecn.Items.Add("Escoja Departamento")
                listusu.departamento.Items.Add("Escoja Departamento")

            Case 1
                altausuario.departamentoALTA.Items.Add("Select Depatment")
                secciones.depsec.Items.Add("Select Depatment")
                secciones.depsecn.Items.Add("Select Depatment")
                listusu.departamento.Items.Add("Select Depatment")
        End Select


        altausuario.departamentoALTA.SelectedIndex = 0
        secciones.depsec.SelectedIndex = 0
        secciones.depsecn.SelectedIndex = 0
        listusu.departamento.SelectedIndex = 0

        If DBCon IsNot Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()


        Dim comand As MySql.Data.MySqlClient.MySqlCommand
        Dim MyDataReader2 As MySql.Data.MySqlClient.MySqlDataReader
        Dim DBCmd2 As MySql.Data.MySqlClient.MySqlCommand

        Dim i As Integer

        DBCmd2 = New MySql.Data.MySqlClient.MySqlCommand
        DBCmd2.Connection = DBCon
        DBCmd2.CommandText = "SELECT * FROM DEPARTAMENTOS"
        DBCmd2.CommandType = CommandType.Text

        Try

            MyDataReader2 = DBCmd2.ExecuteReader()
        Catch
            ListBox1.Items.Add("Error " & Err.Description)
            Exit Sub
        End Try

        While MyDataReader2.Read = True

            altausuario.departamentoALTA.Items.Add(MyDataReader2("descripcion"))
            secciones.depsec.Items.Add(MyDataReader2("descripcion"))
            secciones.depsecn.Items.Add(MyDataReader2("descripcion"))
            listusu.departamento.Items.Add(MyDataReader2("descripcion"))

        End While

        MyDataReader2 = Nothing

        DBCon.Close()

    End Sub

    Public Sub Guardaralta()

        With altausuario

            Dim ap_m As String
            Dim visita As String
            Dim activo As String
            Dim infoC As String
            Dim infoD As String
            Dim infoA As String
            Dim soft1 As String
            Dim soft2 As String
            Dim soft3 As String
            Dim soft4 As String
            Dim soft5 As String
            Dim soft6 As String
            Dim soft7 As String
            Dim soft8 As String
            Dim soft9 As String
            Dim soft10 As String
            Dim soft11 As String
            Dim soft12 As String
            Dim soft13 As String
            Dim soft14 As String
            Dim soft15 As String
            Dim soft16 As String


            If .CheckBox1.Checked = True Then

                activo = 1

            Else
                activo = 0
            End If

            If .ap1.Checked = True Then

                soft1 = "1"

            Else
                soft1 = "0"
            End If


            If .ap2.Checked = True Then

                soft2 = "1"

            Else
                soft2 = "0"
            End If

            If .ap3.Checked = True Then

                soft3 = "1"

            Else
                soft3 = "0"
            End If
            If .ap4.Checked = True Then

                soft4 = "1"

            Else
                soft4 = "0"
            End If
            If .ap5.Checked = True Then

                soft5 = "1"

            Else
                soft5 = "0"
            End If
            If .ap6.Checked = True Then

                soft6 = "1"

            Else
                soft6 = "0"
            End If
            If .ap7.Checked = True Then

                soft7 = "1"

            Else
                soft7 = "0"
            End If
            If .ap8.Checked = True Then

                soft8 = "1"

            Else
                soft8 = "0"
            End If
            If .ap9.Checked = True Then

                soft9 = "1"

            Else
                soft9 = "0"
            End If
            If .ap10.Checked = True Then

                soft10 = "1"

            Else
                soft10 = "0"
            End If
            If .ap11.Checked = True Then

                soft11 = "1"

            Else
                soft11 = "0"
            End If
            If .ap12.Checked = True Then

                soft12 = "1"

            Else
                soft12 = "0"
            End If
            If .ap13.Checked = True Then

                soft13 = "1"

            Else
                soft13 = "0"
            End If
            If .ap14.Checked = True Then

                soft14 = "1"

            Else
                soft14 = "0"
            End If
            If .ap15.Checked = True Then

                soft15 = "1"

            Else
                soft15 = "0"
            End If
            If .ap16.Checked = True Then

                soft16 = "1"

            Else
                soft16 = "0"
            End If


            If .CheckBox1.Checked = True Then

                activo = 1

            Else
                activo = 0
            End If

            If .CheckBox2.Checked = True Then

                ap_m = 1

            Else
                ap_m = 0
            End If


            If DBCon IsNot Nothing Then
                DBCon.Close()
            End If
            DBCon.Open()


            Dim comand As MySql.Data.MySqlClient.MySqlCommand
            Dim DBCmd2 As MySql.Data.MySqlClient.MySqlCommand


            DBCmd2 = New MySql.Data.MySqlClient.MySqlCommand
            DBCmd2.Connection = DBCon

            Dim variable As String
            For i = 1 To Len(.seccionalta.SelectedItem.ToString)

                variable = Mid(.seccionalta.SelectedItem.ToString, i, 1)

                If variable = " " Then


                    Dim xi As Integer

                    xi = i - 1
                    Dim varp As String
                    varp = Mid(.seccionalta.SelectedItem.ToString, 1, xi)

                    GoTo seca
                End If

            Next

seca:

            DBCmd2.CommandText = "INSERT INTO usuarios(n_tarjeta,min_max,administrador,nombre,apellidos,telefono,fechaalta,EMAIL,ANACIMIENTO, CARGO, INFOEXTRA,DF,ACTIVO,ap1,ap2,ap3,ap4,ap5,ap6,ap7,ap8,ap9,ap10,ap11,ap12,ap13,ap14,ap15,ap16, usuario,password) values(@n_tarjeta,@min_max,@administrador,@nombre,@apellidos,@telefono,@fechaalta,@EMAIL,@ANACIMIENTO,@CARGO,@INFOEXTRA,'f',@ACTIVO,@ap1,@ap2,@ap3,@ap4,@ap5,@ap6,@ap7,@ap8,@ap9,@ap10,@ap11,@ap12,@ap13,@ap14,@ap15,@ap16,@usuario,@password)"
            DBCmd2.Parameters.AddWithValue("@n_tarjeta", .ntarj_mifare.Text)
            DBCmd2.Parameters.AddWithValue("@min_max", .min_max.Text)
            DBCmd2.Parameters.AddWithValue("@administrador", ap_m)
            DBCmd2.Parameters.AddWithValue("@nombre", .nombrealta.Text)
            DBCmd2.Parameters.AddWithValue("@apellidos", .apellidosalta.Text)
            DBCmd2.Parameters.AddWithValue("@telefono", .telefonoalta.Text)
            DBCmd2.Parameters.AddWithValue("@fechaalta", .faltaalta.Text)
            DBCmd2.Parameters.AddWithValue("@EMAIL", .emailalta.Text)
            DBCmd2.Parameters.AddWithValue("@ANACIMIENTO", .ANACIMIENTOALTA.Text)
            DBCmd2.Parameters.AddWithValue("@CARGO", .CARGOALTA.Text)
            DBCmd2.Parameters.AddWithValue("@INFOEXTRA", .INFOEXTRAALTA.Text)
            DBCmd2.Parameters.AddWithValue("@ACTIVO", activo)
            DBCmd2.Parameters.AddWithValue("@ap1", soft1)
            DBCmd2.Parameters.AddWithValue("@ap2", soft2)
            DBCmd2.Parameters.AddWithValue("@ap3", soft3)
            DBCmd2.Parameters.AddWithValue("@ap4", soft4)
            DBCmd2.Parameters.AddWithValue("@ap5", soft5)
            DBCmd2.Parameters.AddWithValue("@ap6", soft6)
            DBCmd2.Parameters.AddWithValue("@ap7", soft7)
            DBCmd2.Parameters.AddWithValue("@ap8", soft8)
            DBCmd2.Parameters.AddWithValue("@ap9", soft9)
            DBCmd2.Parameters.AddWithValue("@ap10", soft10)
            DBCmd2.Parameters.AddWithValue("@ap11", soft11)
            DBCmd2.Parameters.AddWithValue("@ap12", soft12)
            DBCmd2.Parameters.AddWithValue("@ap13", soft13)
            DBCmd2.Parameters.AddWithValue("@ap14", soft14)
            DBCmd2.Parameters.AddWithValue("@ap15", soft15)
            DBCmd2.Parameters.AddWithValue("@ap16", soft16)
            DBCmd2.Parameters.AddWithValue("@usuario", .u_sim.Text)
            DBCmd2.Parameters.AddWithValue("@password", .p_sim.Text)

            DBCmd2.CommandType = CommandType.Text
            DBCmd2.ExecuteNonQuery()


            DBCon.Close()

        End With


    End Sub

    Public Sub llenarseccionesalta2()

        altausuario.seccionalta.Items.Clear()
        Select Case idioma

            Case 0
                altausuario.seccionalta.Items.Add("Escoja Seccion")

            Case 1
                altausuario.seccionalta.Items.Add("Select Section")

        End Select


        altausuario.seccionalta.SelectedIndex = 0


        If DBCon IsNot Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()


        Dim comand As MySql.Data.MySqlClient.MySqlCommand
        Dim MyDataReader2 As MySql.Data.MySqlClient.MySqlDataReader
        Dim DBCmd2 As MySql.Data.MySqlClient.MySqlCommand

        Dim i As Integer

        DBCmd2 = New MySql.Data.MySqlClient.MySqlCommand
        DBCmd2.Connection = DBCon
        DBCmd2.CommandText = "SELECT * FROM secciones where ndepartamento = " & altausuario.departamentoALTA.SelectedIndex
        DBCmd2.CommandType = CommandType.Text

        Try

            MyDataReader2 = DBCmd2.ExecuteReader()
        Catch
            ListBox1.Items.Add("Error " & Err.Description)
            Exit Sub
        End Try

        While MyDataReader2.Read = True

            altausuario.seccionalta.Items.Add(MyDataReader2("seccion"))

        End While

        MyDataReader2 = Nothing

        DBCon.Close()

    End Sub

    Private Sub llenarseccionesalta()

        altausuario.seccionalta.Items.Clear()
        Select Case idioma

            Case 0
                altausuario.seccionalta.Items.Add("Escoja Departamento Primero")

            Case 1
                altausuario.seccionalta.Items.Add("Select Department First")

        End Select


        altausuario.seccionalta.SelectedIndex = 0

        Dim i As Integer

    End Sub

    Private Sub llenarnumhorariosalta()

        altausuario.horarioALTA.Items.Clear()
        listusu.horario.Items.Clear()

        Select Case idioma

            Case 0
                altausuario.horarioALTA.Items.Add("Escoja Horario")
                listusu.horario.Items.Add("Escoja Horario")

            Case 1
                altausuario.horarioALTA.Items.Add("Select Schedule ")
                listusu.horario.Items.Add("Select Schedule")

        End Select


        listusu.horario.SelectedIndex = 0


        If DBCon IsNot Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()


        Dim comand As MySql.Data.MySqlClient.MySqlCommand
        Dim MyDataReader2 As MySql.Data.MySqlClient.MySqlDataReader
        Dim DBCmd2 As MySql.Data.MySqlClient.MySqlCommand

        Dim i As Integer

        DBCmd2 = New MySql.Data.MySqlClient.MySqlCommand
        DBCmd2.Connection = DBCon
        DBCmd2.CommandText = "SELECT * FROM horarios"
        DBCmd2.CommandType = CommandType.Text

        Try

            MyDataReader2 = DBCmd2.ExecuteReader()
        Catch
            ListBox1.Items.Add("Error " & Err.Description)
            Exit Sub
        End Try

        While MyDataReader2.Read = True

            altausuario.horarioALTA.Items.Add(MyDataReader2("id"))
            listusu.horario.Items.Add(MyDataReader2("id"))

        End While

        MyDataReader2 = Nothing

        DBCon.Close()

        altausuario.horarioALTA.SelectedIndex = Min(1, altausuario.horarioALTA.Items.Count - 1)


    End Sub


    Public Sub ultid()

        Dim i As Integer

        Dim comand As MySql.Data.MySqlClient.MySqlCommand
        Dim MyDataReader2 As MySql.Data.MySqlClient.MySqlDataReader
        Dim DBCmd2 As MySql.Data.MySqlClient.MySqlCommand

        If DBCon IsNot Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()

        DBCmd2 = New MySql.Data.MySqlClient.MySqlCommand
        DBCmd2.Connection = DBCon
        DBCmd2.CommandText = "SELECT * FROM usuarios "
        Try

            MyDataReader2 = DBCmd2.ExecuteReader()

        Catch

            ListBox1.Items.Add("Error")
            Exit Sub

        End Try

        While MyDataReader2.Read = True


            i = CInt(Val(MyDataReader2("id")))


        End While

        MyDataReader2.Close()
        MyDataReader2 = Nothing


        DBCon.Close()

        altausuario.codalta.Text = CStr(i + 1)

    End Sub

    Public Sub ulthorario()

        Dim i As Integer

        Dim comand As MySql.Data.MySqlClient.MySqlCommand
        Dim MyDataReader2 As MySql.Data.MySqlClient.MySqlDataReader
        Dim DBCmd2 As MySql.Data.MySqlClient.MySqlCommand

        DBCmd2 = New MySql.Data.MySqlClient.MySqlCommand


        If DBCon IsNot Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()

        DBCmd2.Connection = DBCon
        DBCmd2.CommandText = "SELECT * FROM horarios"
        Try

            MyDataReader2 = DBCmd2.ExecuteReader()

        Catch

            ListBox1.Items.Add("Error")
            Exit Sub

        End Try

        While MyDataReader2.Read = True

            i = CInt(Val(MyDataReader2("id")))


        End While

        MyDataReader2.Close()
        MyDataReader2 = Nothing


        DBCon.Close()

        Nhorario.Numnhorario.Text = CStr(i + 1)


    End Sub

    Private Sub UsuariosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsuariosToolStripMenuItem.Click


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)



    End Sub

    Private Sub DepartametosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepartametosToolStripMenuItem.Click

        SHOWDATA2()
        showgrid2()
        ultid2()
        departamentos.ShowDialog()


    End Sub

End Class
