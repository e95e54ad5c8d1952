' Runs a remote licensing and support check for the form and some local setup. It reads stored
' settings to show whether technical assistance is active and reacts to a command value held in
' the shared fields comando_IAD and mensaje_IAD. It also keeps a row about this installation in a
' remote MySQL table through the shared dbCon_ext connection, which Conexion_externa must create
' before the other remote methods run. existo_en_IAD and insertar_ID_en_IAD work together to find
' or create that row and keep its id in My.Settings.id_iae. Local helpers read small text files
' under a fixed folder, read the disk model through WMI, write a startup registry value, and
' update configuration and schedule rows through DBCon, which Conexion builds.
Imports System.IO
Imports System.Management
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Timers
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Web.Mail


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'IDIOMA: 0 = ESPAÑOL 1 = INGLES



    Sub IAD_Actua()
        ' An empty stored authorized version falls back to a built-in default, so the label and
        ' Limita_por_version never get an empty value from here.
        If My.Settings.ult_Version_autorizada = "" Then
            ultima_version_Autorizada.Text = "2.01J"
        Else
            ultima_version_Autorizada.Text = My.Settings.ult_Version_autorizada
        End If



        ' A value of 01/01/2000 in fecha_fin_Asis is treated as not yet loaded, so the saved end
        ' date replaces it; any other value is kept as it is.
        If fecha_fin_Asis = CDate("01/01/2000") Then fecha_fin_Asis = My.Settings.fecha_hasta_Asistencia
        ' The text "Sin determinar" selects the unknown state: only asis_nose is shown, and
        ' features are limited by version without comparing any dates.
        If Not f_hasta_Asis.Text = "Sin determinar" Then

            ' The comparison is strict, so an end date equal to today counts as expired and takes
            ' the "Caducada / Inactiva" branch.
            If fecha_fin_Asis > Now.Date Then
                est_Asis.Text = "Activa"
                comen_asis.Text = "Su sistema esta Actualizado y Operativo."
                asis_si.Visible = True
                asis_cuidado.Visible = False
                asis_no.Visible = False
                asis_nose.Visible = False

                ' Only the active branch reports the latest permitted version; the expired and
                ' unknown branches restrict the program to the stored authorized version instead.
                IAD_informa_ultima_version_permitida()
            Else
                est_Asis.Text = "Caducada / Inactiva"
                comen_asis.Text = "Su sistema No esta Actualizado y no tiene contratada la Asistencia Tecnica Online. Por favor no actualize su software."
                asis_si.Visible = False
                asis_cuidado.Visible = False
                asis_no.Visible = True
                asis_nose.Visible = False
                Limita_por_version(ultima_version_Autorizada.Text)
            End If
        Else
            asis_si.Visible = False
            asis_cuidado.Visible = False
            asis_no.Visible = False
            asis_nose.Visible = True
            Limita_por_version(ultima_version_Autorizada.Text)
        End If


        ' "--" means no command arrived this run, so the last saved command is replayed; this
        ' keeps an earlier command in effect across restarts.
        If comando_IAD = "--" Then comando_IAD = My.Settings.ult_com_iad
        ' Case 2 and any unmatched value do nothing.
        Select Case comando_IAD
            Case 0
                ' Serial and registration are cleared and trial mode is set again with today as
                ' its start, and these are saved before the notification so the local change holds
                ' even if the email fails.
                My.Settings.n_serie = "0" : My.Settings.registrado = "0" : My.Settings.prueba = "1" : My.Settings.f_prueba = Now.Date : My.Settings.Save()
                Try
                Catch E As Exception
                End Try
                ' Email errors are swallowed so the warning and the saving of the command still
                ' run.
                Try
                    registro.enviar_Email("Notificado-Licencia Anulada-" & Label1.Text & "-" & inicio.REGISTRADOA.Text & "-" & inicio.nmaquina.Text & "-" & inicio.nserie.Text, inicio.REGISTRADOA.Text & "-" & inicio.nmaquina.Text & "-" & inicio.nserie.Text)
                Catch E As Exception
                End Try
                MsgBox("I.A.D. detecto una anomalia en este producto." & vbCrLf & "Su licencia fue temporalmente suspendida.." & vbCrLf & "Solo dispone de unos dias hasta el BLOQUEO TOTAL del equipo.", MsgBoxStyle.Critical, "I.A.D.")
                ' Saving the command makes it the one replayed on later runs when no new command
                ' arrives.
                My.Settings.ult_com_iad = comando_IAD : My.Settings.Save()
            Case 1
                ' Case 1 shows the text received with the command in msgIAD.
                msgIAD.Text = mensaje_IAD
                msgIAD.Visible = True
                My.Settings.ult_com_iad = comando_IAD : My.Settings.Save()
            Case 2
        End Select


    End Sub


#Region "   PROGRAMACION DE LOS COMANDOS PROPIOS DEL IAD   "

    ''' <summary>
    ''' Records the command value on the remote row whose id is My.Settings.id_iae; if the
    ''' connection cannot open, the method returns without reporting anything.
    ''' </summary>
    Sub IAD_informa_comando_recibido()
        ' Closing first lets Open succeed whether or not an earlier call left the connection open;
        ' if Conexion_externa never created it, the Open call throws inside the Try and the method
        ' exits.
        If Not dbCon_ext Is Nothing Then dbCon_ext.Close()
        Try
            dbCon_ext.Open()
        Catch
            Exit Sub
        End Try
        Dim cmd1 As New MySql.Data.MySqlClient.MySqlCommand
        cmd1.Connection = dbCon_ext
        cmd1.CommandText = "update iadbdc946111b3 set ult_com_rec = @ult_com_rec where id = @id;"
        cmd1.Parameters.AddWithValue("@ult_com_rec", comando_IAD)
        cmd1.Parameters.AddWithValue("@id", My.Settings.id_iae)
        cmd1.CommandType = CommandType.Text
        ' Errors from the update itself are not caught here and reach the caller.
        cmd1.ExecuteNonQuery()
        dbCon_ext.Close()
    End Sub

    ''' <summary>
    ''' Stamps the remote row with today's date and the running version string versiondcpr.
    ''' </summary>
    Sub IAD_informa_ultima_conexion()
        Dim fecha_de_ultima_conexion As String
        If Not dbCon_ext Is Nothing Then dbCon_ext.Close()
        Try
            dbCon_ext.Open()
        Catch
            Exit Sub
        End Try
        Dim cmd1 As New MySql.Data.MySqlClient.MySqlCommand

        cmd1.Connection = dbCon_ext


        ' The date becomes zero-padded year/month/day text and is placed in the SQL as a literal,
        ' while version and id go in as parameters.
        fecha_de_ultima_conexion = Format(Now.Date, "yyyy/MM/dd")
        cmd1.CommandText = "update iadbdc946111b3 set f_ult_cone = '" & fecha_de_ultima_conexion & "', version = @version where id = @id;"
        cmd1.Parameters.AddWithValue("@version", versiondcpr)
        cmd1.Parameters.AddWithValue("@id", My.Settings.id_iae)
        cmd1.CommandType = CommandType.Text

        cmd1.ExecuteNonQuery()
        dbCon_ext.Close()
    End Sub

    ''' <summary>
    ''' Looks up this installation by machine number, serial and company taken from the registro
    ''' form; a match stores its id in settings, otherwise a new row is inserted.
    ''' </summary>
    Sub existo_en_IAD()
        If Not dbCon_ext Is Nothing Then dbCon_ext.Close()
        Try
            dbCon_ext.Open()
        Catch
            Exit Sub
        End Try

        Dim existoIAD As IDataReader
        Dim existo_IADcmd As MySql.Data.MySqlClient.MySqlCommand

        existo_IADcmd = New MySql.Data.MySqlClient.MySqlCommand
        existo_IADcmd.Connection = dbCon_ext
        existo_IADcmd.CommandText = "select * from iadbdc946111b3 where (n_maquina = @n_maquina) and ( n_serie = @n_serie) and ( empresa = @empresa)"
        existo_IADcmd.Parameters.AddWithValue("@n_maquina", registro.nmaquina.Text)
        existo_IADcmd.Parameters.AddWithValue("@n_serie", registro.nserie.Text)
        existo_IADcmd.Parameters.AddWithValue("@empresa", registro.registradoa.Text)
        existo_IADcmd.CommandType = CommandType.Text
        Try
            existoIAD = existo_IADcmd.ExecuteReader
        Catch myerror As Exception
            MsgBox("Error " + myerror.ToString)
            Exit Sub
        End Try

        ' When several rows match, each one overwrites the setting, so the last row read wins;
        ' when no row matches, id_iae keeps its previous value.
        While existoIAD.Read
            Try
                My.Settings.id_iae = existoIAD.Item("id")
                My.Settings.Save()
            Catch
            End Try
        End While

        existoIAD.Close()
        existoIAD = Nothing
        dbCon_ext.Close()

        ' An empty id after the lookup leads to insertar_ID_en_IAD, which calls this method again
        ' to read the new id; a non-empty id is shown in la_ID_IAD.
        If My.Settings.id_iae = "" Then
            insertar_ID_en_IAD()
        Else
            la_ID_IAD.Text = My.Settings.id_iae
        End If


    End Sub

    ''' <summary>
    ''' Creates the shared remote connection used by the IAD methods and tries one open; failures
    ''' are ignored here, and each later method reopens it and returns quietly if it cannot.
    ''' </summary>
    Private Sub Conexion_externa()
        Dim constr As String = "server=www.support-server.example;uid=USER_PLACEHOLDER;password=PASSWORD_PLACEHOLDER;database=DATABASE_PLACEHOLDER"
        dbCon_ext = New MySql.Data.MySqlClient.MySqlConnection(constr)
        Try
            dbCon_ext.Close()
            dbCon_ext.Open()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a row with the fixed software name, the same three identifying values that
    ''' existo_en_IAD searches by, and today's date as the first connection, then runs the lookup
    ''' again so the new id reaches settings and la_ID_IAD.
    ''' </summary>
    Sub insertar_ID_en_IAD()
        If Not dbCon_ext Is Nothing Then dbCon_ext.Close()
        Try
            dbCon_ext.Open()
        Catch
            Exit Sub
        End Try

        Dim cmd1 As New MySql.Data.MySqlClient.MySqlCommand
        cmd1.Connection = dbCon_ext
        Dim fecha As String = Format(Now.Date, "yyyy/MM/dd")


        cmd1.CommandText = "INSERT INTO iadbdc946111b3 (Software,n_maquina,n_serie,empresa,f_1_conec) values('BELREZA',@n_maquina,@n_serie,@empresa,'" & fecha & "')"
        cmd1.Parameters.AddWithValue("@n_maquina", registro.nmaquina.Text)
        cmd1.Parameters.AddWithValue("@n_serie", registro.nserie.Text)
        cmd1.Parameters.AddWithValue("@empresa", registro.registradoa.Text)
        cmd1.CommandType = CommandType.Text
        cmd1.ExecuteNonQuery()

        ' The connection is closed before calling existo_en_IAD, which closes and reopens it
        ' itself.
        dbCon_ext.Close()

        existo_en_IAD()

    End Sub

#End Region

#Region "   PROCEDIMIENTOS GENERALES   "

    ''' <summary>
    ''' Returns a one-character string for the byte, using Chr to turn the value into a character.
    ''' </summary>
    Private Function GetString(ByVal curByte As Byte) As String
        GetString = New String(Chr(curByte), 1)
    End Function

    ''' <summary>
    ''' With bCrear True, writes the executable path under the product name in the machine-wide Run
    ''' key so Windows starts the program at logon; with False, removes that value if it exists.
    ''' Returns a status text, or the exception message when writing to HKLM fails, for example
    ''' without enough rights.
    ''' </summary>
    Private Function start_Up(ByVal bCrear As Boolean) As String
        Dim Busicala As Boolean = True

        Dim sNombreApp As String = Application.ProductName.ToString
        Dim Result As String
        Result = ""

        Try
            Dim oclave As Microsoft.Win32.RegistryKey
            oclave = Microsoft.Win32.Registry.LocalMachine.CreateSubKey( _
               "SOFTWARE\Microsoft\Windows\CurrentVersion\Run", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
            With oclave
                .OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                If Not bCrear Then 'FALTA DE CREA CLAVE
                    ' GetValue with a default of "" makes a missing value read as empty, so the
                    ' delete is tried only when a value exists.
                    If .GetValue(sNombreApp, "").ToString <> "" Then
                        .DeleteValue(sNombreApp)
                        Result = "Ok .. clave eliminada"
                    Else
                        Result = "No se eliminó , por que el programa no iniciaba con windows"
                    End If
                Else 'CREAR CLAVE
                    ' Busicala is always True, so this check passes whenever bCrear is True.
                    If bCrear = Busicala Then
                        .SetValue(sNombreApp, _
                        Application.ExecutablePath.ToString)

                        Return "Ok .. clave añadida"
                    End If
                End If
            End With

        Catch ex As Exception
            Result = ex.Message.ToString
        End Try
        Return Result

    End Function

#End Region

#Region "   CONEXION A LA BASE DE DATOS   "

    ''' <summary>
    ''' Writes YT into the valor column of the CONFIGURACION row whose ID is zt; a failure to open
    ''' DBCon is not caught here.
    ''' </summary>
    Sub UPDATE_CONFIGURACION(ByVal YT As String, ByVal zt As Integer)
        If Not DBCon Is Nothing Then DBCon.Close()
        DBCon.Open()
        Dim cm1 As New MySqlCommand
        cm1.Connection = DBCon
        cm1.CommandText = "update CONFIGURACION set valor = @valor Where ID = '" & zt & "'"
        cm1.Parameters.AddWithValue("@valor", YT)
        cm1.CommandType = CommandType.Text
        cm1.ExecuteNonQuery()
        DBCon.Close()
    End Sub


    ''' <summary>
    ''' Reads the first line of the language file, then sets the menu checks and applies the
    ''' matching texts through idioma0 or idioma1.
    ''' </summary>
    Private Sub comprobaridioma()
        'si el idioma esta modificado 
        Try

            Dim idio As String = "c:\infoBELREZA\idiomaDSC.dp"
            ' OpenOrCreate creates an empty file on first run; any value other than 0 or 1, or any
            ' error while reading, leaves the menus and language unchanged because the Catch is
            ' empty.
            Dim archio As FileStream = File.Open(idio, FileMode.OpenOrCreate, FileAccess.Read)
            Dim lector As StreamReader = New StreamReader(archio)
            idioma = lector.ReadLine()
            lector.Close()
            If idioma = 0 Then
                EspañolToolStripMenuItem.CheckState = CheckState.Checked
                InglesToolStripMenuItem.CheckState = CheckState.Unchecked
                idioma0()


            ElseIf idioma = 1 Then
                EspañolToolStripMenuItem.CheckState = CheckState.Unchecked
                InglesToolStripMenuItem.CheckState = CheckState.Checked
                idioma1()
            End If
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Walks the WMI disk drives and stops at the first one with a non-empty model, keeping it in
    ''' modelo_disco, then passes that model to PasaANumerosH.
    ''' </summary>
    Private Sub ObtenerSerie()
        Dim Oquery As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")

        Dim pepe As System.Management.ManagementObjectCollection.ManagementObjectEnumerator = Nothing
        Dim HDD As System.Management.ManagementObject
        Dim pas As discoduro

        Try
            pepe = Oquery.Get().GetEnumerator
            Do While pepe.MoveNext
                HDD = pepe.Current
                pas = New discoduro
                pas.Tipo = HDD("InterfaceType").ToString
                pas.Modelo = HDD("Model").ToString
                modelo_disco = pas.Modelo

                If Not pas.Modelo = "" Then Exit Do
            Loop
        Finally
            ' The Finally disposes the enumerator even when reading a drive property throws.
            If Not pepe Is Nothing Then
                'this disposes the object used by foreach.
                pepe.Dispose()
            End If
        End Try
        PasaANumerosH(modelo_disco)
    End Sub


    ''' <summary>
    ''' Loads the first line of the registration file into regi; with On Error Resume Next, an error
    ''' before the read leaves regi unchanged, and a newly created empty file gives Nothing.
    ''' </summary>
    Private Sub comprobar_registro()
        On Error Resume Next
        Dim archi As FileStream = File.Open("c:\infoBELREZA\rDSC4.dp", FileMode.OpenOrCreate, FileAccess.Read)
        Dim lector As StreamReader = New StreamReader(archi)
        regi = lector.ReadLine
        lector.Close()
        On Error GoTo 0
    End Sub

    Private Sub comprobar_prueba()
        'para la variable prueba hay dos valores 
        'uno el 1 de vigente "tiempo de prueba" y el 0 de expirado "fuera del tiempo de prueba"
        On Error Resume Next
        ' Two separate files are read into regipru and regipru2 in the same way, and each block
        ' steps past its own errors.
        Dim archi As FileStream = File.Open("c:\infoBELREZA\pruDSC_1.dp", FileMode.OpenOrCreate, FileAccess.Read)
        Dim lector As StreamReader = New StreamReader(archi)
        regipru = lector.ReadLine
        lector.Close()
        On Error GoTo 0

        On Error Resume Next
        Dim archi2 As FileStream = File.Open("c:\infoBELREZA\pruDSC_2.dp", FileMode.OpenOrCreate, FileAccess.Read)
        Dim lector2 As StreamReader = New StreamReader(archi2)
        regipru2 = lector2.ReadLine
        lector2.Close()
        On Error GoTo 0

    End Sub
#End Region

#Region "   PROCEDIMIENTOS ESPECIFICOS DEL PROGRAMA   "

    ''' <summary>
    ''' Saves the weekly schedule edited on listhorarios into the horarios row with this id: for
    ''' each day, two entry and two exit times, plus a flag set to 1 when that day's checkbox is
    ''' ticked and 0 otherwise.
    ''' </summary>
    Sub updatehorario(ByVal id As Integer)
        Dim lunes, martes, miercoles, jueves, viernes, sabado, domingo As Integer


        With listhorarios

            lunes = 0 : martes = 0 : miercoles = 0 : jueves = 0 : viernes = 0 : sabado = 0 : domingo = 0
            If .labo_0.Checked = True Then lunes = 1
            If .labo_1.Checked = True Then martes = 1
            If .labo_2.Checked = True Then miercoles = 1
            If .labo_3.Checked = True Then jueves = 1
            If .labo_4.Checked = True Then viernes = 1
            If .labo_5.Checked = True Then sabado = 1
            If .labo_6.Checked = True Then domingo = 1
            If Not DBCon Is Nothing Then DBCon.Close()
            DBCon.Open()
            Dim cm1 As New MySql.Data.MySqlClient.MySqlCommand
            ' Column prefixes l, m, x, j, v, s and d follow the controls suffixed _0 to _6; with
            ' only labo_0 and labo_4 ticked, for example, ll and vl get 1 and the other flags get
            ' 0.
            cm1.CommandText = "update horarios set lhe1= @lhe1, lhs1 = @lhs1, lhe2 = @lhe2, lhs2 = @lhs2, ll = '" & lunes & "',mhe1= @mhe1, mhs1 = @mhs1, mhe2 = @mhe2, mhs2 = @mhs2, ml = '" & martes & "', xhe1= @xhe1, xhs1 = @xhs1, xhe2 = @xhe2, xhs2 = @xhs2, xl = '" & miercoles & "', jhe1= @jhe1, jhs1 = @jhs1, jhe2 = @jhe2, jhs2 = @jhs2, jl = '" & jueves & "', vhe1= @vhe1, vhs1 = @vhs1, vhe2 = @vhe2, vhs2 = @vhs2, vl = '" & viernes & "', she1= @she1, shs1 = @shs1, she2 = @she2, shs2 = @shs2, sl = '" & sabado & "' ,dhe1= @dhe1, dhs1 = @dhs1, dhe2 = @dhe2, dhs2 = @dhs2, dl = '" & domingo & "' Where ID = '" & id & "'"
            cm1.Parameters.AddWithValue("@lhe1", .hentr1_0.Text)
            cm1.Parameters.AddWithValue("@lhs1", .hsal1_0.Text)
            cm1.Parameters.AddWithValue("@lhe2", .hentr2_0.Text)
            cm1.Parameters.AddWithValue("@lhs2", .hsal2_0.Text)
            cm1.Parameters.AddWithValue("@mhe1", .hentr1_1.Text)
            cm1.Parameters.AddWithValue("@mhs1", .hsal1_1.Text)
            cm1.Parameters.AddWithValue("@mhe2", .hentr2_1.Text)
            cm1.Parameters.AddWithValue("@mhs2", .hsal2_1.Text)
            cm1.Parameters.AddWithValue("@xhe1", .hentr1_2.Text)
            cm1.Parameters.AddWithValue("@xhs1", .hsal1_2.Text)
            cm1.Parameters.AddWithValue("@xhe2", .hentr2_2.Text)
            cm1.Parameters.AddWithValue("@xhs2", .hsal2_2.Text)
            cm1.Parameters.AddWithValue("@jhe1", .hentr1_3.Text)
            cm1.Parameters.AddWithValue("@jhs1", .hsal1_3.Text)
            cm1.Parameters.AddWithValue("@jhe2", .hentr2_3.Text)
            cm1.Parameters.AddWithValue("@jhs2", .hsal2_3.Text)
            cm1.Parameters.AddWithValue("@vhe1", .hentr1_4.Text)
            cm1.Parameters.AddWithValue("@vhs1", .hsal1_4.Text)
            cm1.Parameters.AddWithValue("@vhe2", .hentr2_4.Text)
            cm1.Parameters.AddWithValue("@vhs2", .hsal2_4.Text)
            cm1.Parameters.AddWithValue("@she1", .hentr1_5.Text)
            cm1.Parameters.AddWithValue("@shs1", .hsal1_5.Text)
            cm1.Parameters.AddWithValue("@she2", .hentr2_5.Text)
            cm1.Parameters.AddWithValue("@shs2", .hsal2_5.Text)
            cm1.Parameters.AddWithValue("@dhe1", .hentr1_6.Text)
            cm1.Parameters.AddWithValue("@dhs1", .hsal1_6.Text)
            cm1.Parameters.AddWithValue("@dhe2", .hentr2_6.Text)
            cm1.Parameters.AddWithValue("@dhs2", .hsal2_6.Text)
            cm1.CommandType = CommandType.Text
            cm1.Connection = DBCon
            cm1.ExecuteNonQuery()
            DBCon.Close()

        End With
    End Sub


    'CONEXIONES
    ''' <summary>
    ''' serv and PASS must be set before this runs. All three connections share one connection
    ''' string.
    ''' </summary>
    Private Sub Conexion()
        Dim tempor As Boolean = True
        bd = "BELREZA"
        usu = "root"
        constr = "server=" & serv & ";uid=" & usu & ";password=" & PASS & ";database=" & bd
        ' All three connections share one connection string; Timer1 is enabled and pbd turns green
        ' only after all three have opened.
        DBCon = New MySql.Data.MySqlClient.MySqlConnection(constr)
        DBCon2 = New MySql.Data.MySqlClient.MySqlConnection(constr)
        DBCon3 = New MySql.Data.MySqlClient.MySqlConnection(constr)
        Try
            DBCon.Open()
            DBCon2.Open()
            DBCon3.Open()

            Timer1.Enabled = True
            pbd.BackColor = System.Drawing.Color.Green
        Catch ex As MySql.Data.MySqlClient.MySqlException
            ' A failed open adds a message in the current language, turns pbd red and opens
            ' CrearBD as a modal dialog; an idioma other than 0 or 1 adds no message.
            Select Case idioma
                Case 0
                    ListBox1.Items.Add("No se creo la base de datos." + vbNewLine + ex.Message.ToString)
                Case 1
                    ListBox1.Items.Add("Database Not Builded" + vbNewLine + ex.Message.ToString)

            End Select
            pbd.BackColor = System.Drawing.Color.Red
            CrearBD.ShowDialog()
            tempor = False

        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Clears textcompro and passes usuario, declared without a value, to UserIdentify, keeping the
    ''' result in logua.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        textcompro.Text = ""
        Dim usuario As String
        Dim logua As String = UserIdentify(usuario)
    End Sub

End Class
