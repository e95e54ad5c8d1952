' Startup logic for the main form. Form1_Load reads stored text files and settings, applies the
' access rules, and checks the registration or trial state. It then connects to the local MySQL
' database, upgrades its schema one step at a time, restores checkbox states, loads terminals and
' contacts an external server. The external routines use dbCon_ext and the id in
' My.Settings.id_iae to pull the latest command and message and to push the authorised version.
' DBCon and dbCon_ext are shared connections that each routine closes and reopens itself. ultiterm
' proposes the next department code from confisoftware.
Imports System.Web
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.io.Ports
Imports System.Management
Imports MySql.Data.MySqlClient

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Suggests the next code for confisoftware.coddepartamento by scanning every confisoftware row
    ''' and writing the last id the reader returns plus one. With ids returned as 1, 2, 5 it writes
    ''' 6. With no rows con stays 0 and it writes 1.
    ''' </summary>
    Sub ultiterm()
        Dim comando As New MySql.Data.MySqlClient.MySqlCommand
        Dim drv As IDataReader
        Dim con As Integer
        ' Closing first lets Open work on a connection that an earlier routine may have left open.
        If DBCon IsNot Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()

        comando.Connection = DBCon
        comando.CommandText = "SELECT * FROM confisoftware"
        Try
            drv = comando.ExecuteReader
        Catch
            ' When the query fails, only "Error" is listed and the textbox keeps its old text.
            ListBox1.Items.Add("Error")
            Exit Sub
        End Try
        Do While drv.Read
            ' Each pass overwrites con, so only the final row's id survives the loop; Val turns a
            ' non-numeric id into 0.
            con = Val(drv.Item("id"))

        Loop
        drv.Close()
        drv = Nothing
        DBCon.Close()
        confisoftware.coddepartamento.Text = con + 1


    End Sub
    ''' <summary>
    ''' The load runs in three stages: local files and settings, then the registration and trial
    ''' gate, then the conectar label, where the database connection, schema upgrade and external
    ''' server steps happen. A running trial jumps straight to conectar.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' MkDir throws when the folder already exists, and the empty Catch lets the load go on
            ' either way, so the .dp files below can live there.
            MkDir("c:\infoBELREZA")

        Catch ex As Exception

        End Try
        ' Later Select Case idioma blocks pick text for 0 or 1 only; any other value leaves those
        ' labels unchanged.
        comprobaridioma()

        Try
            Dim Fichero2 As FileStream
            Dim ficheroL2 As StreamReader
            ' Each of these three blocks reads only the first line of its file and swallows any
            ' failure to open or read, so the matching control keeps its earlier text. Here
            ' sRUTA's line becomes serv and is shown in server.
            Fichero2 = File.Open(sRUTA, FileMode.OpenOrCreate, FileAccess.Read)
            ficheroL2 = New StreamReader(Fichero2)
            serv = ficheroL2.ReadLine
            ficheroL2.Close()
            server.Text = serv
        Catch
        End Try

        Try
            Dim Fichero3 As FileStream
            Dim ficheroL3 As StreamReader
            ' hRUTA's first line goes straight to ruta_huellas; serv is shown again unchanged.
            Fichero3 = File.Open(hRUTA, FileMode.OpenOrCreate, FileAccess.Read)
            ficheroL3 = New StreamReader(Fichero3)
            ruta_huellas.Text = ficheroL3.ReadLine
            ficheroL3.Close()
            server.Text = serv
        Catch
        End Try

        Try
            Dim Fichero As FileStream
            Dim ficheroL As StreamReader
            Fichero = File.Open(FRUTA, FileMode.OpenOrCreate, FileAccess.Read)
            ficheroL = New StreamReader(Fichero)
            ' PASS keeps FRUTA's first line for later use and mirrors it into the password box.
            PASS = ficheroL.ReadLine
            ficheroL.Close()
            password.Text = PASS
        Catch
        End Try


        VolumeSerialNumber()
        ObtenerSerie()

        ' These strings feed the about and splash forms and, below, the schema check, where Val
        ' reads "1.18b" as 1.18, the number the stored database version is compared with.
        versiondcpr = "1.16"
        versionbd = "1.18b"
        ver.Text = versiondcpr
        inicio.version.Text = ver.Text
        acercade.version.Text = ver.Text
        acercade.versiondb.Text = versionbd
        pass_Ad.Text = My.Settings.cod_Admin
        pass_usu.Text = My.Settings.cod_usu
        ' When identificaciones is "1", the menu is usable only while no admin code is stored, and
        ' a stored code starts MenuStrip1 disabled. With identificaciones off, the menu is enabled
        ' and GroupBox3 is hidden.
        If My.Settings.identificaciones = "1" Then
            configuracion.CheckBox1.Checked = True
            If pass_Ad.Text = "" Then


                GroupBox3.Visible = True

                MenuStrip1.Enabled = True
                GroupBox6.Visible = True
            Else
                MenuStrip1.Enabled = False
            End If
        Else
            configuracion.CheckBox1.Checked = False
            MenuStrip1.Enabled = True
            GroupBox3.Visible = False
        End If
        ' dia stays 0 unless the trial branch sets it, which keeps Button1 enabled at the end of
        ' the load for copies that are not on trial.
        Dim dia As Integer

        Call comprobar_registro()
        Call comprobar_prueba()

        ' There are three outcomes. regi "1" goes on to the stored-value checks, and regipru "1"
        ' computes the trial day count. Neither also runs the checks, which end in the
        ' registration dialog.
        If regi = "1" Then

        ElseIf regipru = "1" Then
            ' DateDiff counts whole days from regipru2 to now. At 12 days, dia is 12, the label
            ' reads "Lleva 12 de prueba de los 30 totales.", the splash shows and control jumps to
            ' conectar. At 31 days, or with a start date in the future (negative), three buttons
            ' are disabled and control falls through; the later regipru tests skip the checks, so
            ' it still reaches conectar.
            dia = DateDiff(DateInterval.Day, regipru2, Now)
            If dia > 30 Or dia < 0 Then
                registro.Button3.Enabled = False
                Label18.Text = "Fin de periodo de prueba."
                Button1.Enabled = False
                Button2.Enabled = False
            Else
                ' Only languages 0 and 1 get a message.
                Select Case idioma

                    Case 0
                        Label18.Text = "Lleva " & dia & " de prueba de los 30 totales."
                    Case 1
                        Label18.Text = "You are in the " & dia & "th day of the 30 test"

                End Select

                inicio.Timer1.Enabled = True
                inicio.ShowDialog()

                ' The jump skips the rDSC1 read and every file check below.
                GoTo conectar
            End If

        End If
        ' rDSC1's first line, aREG, is shown in registro.registradoa and inicio.REGISTRADOA. This
        ' runs on every path except the running trial that jumped ahead.
        Try
            Dim nombre_fichero2 As String
            nombre_fichero2 = "c:\infoBELREZA\rDSC1.dp"

            Dim fic2 As FileStream = File.Open(nombre_fichero2, FileMode.OpenOrCreate, FileAccess.Read)

            Dim ficReader As New StreamReader(fic2)

            aREG = ficReader.ReadLine

            ficReader.Close()
            registro.registradoa.Text = aREG
            inicio.REGISTRADOA.Text = aREG
        Catch
        End Try


        ' Trial copies skip the checks below, and every other copy must match three stored values.
        If regipru = "1" Then
        Else
            Try
                Dim nombre_fichero3 As String
                nombre_fichero3 = "c:\infoBELREZA\rDSC2.dp"

                Dim fic3 As FileStream = File.Open(nombre_fichero3, FileMode.OpenOrCreate, FileAccess.Read)

                Dim ficReader3 As New StreamReader(fic3)

                ' MREG from rDSC2 must equal registro.nmaquina; a mismatch opens registro modally
                ' and hides this form once it closes.
                MREG = ficReader3.ReadLine

                ficReader3.Close()
                registro.anmaquina.Text = MREG
                inicio.nmaquina.Text = MREG

                If registro.anmaquina.Text = registro.nmaquina.Text Then
                Else
                    registro.ShowDialog()
                    Me.Hide()
                End If
            Catch
            End Try
            If regipru = "1" Then
            Else
                ' The comparison is repeated after VolumeSerialNumber runs again, using MREG as
                ' last read. If rDSC2 could not be read, MREG keeps whatever value it held before.
                VolumeSerialNumber()
                registro.anmaquina.Text = MREG
                inicio.nmaquina.Text = MREG

                If registro.anmaquina.Text = registro.nmaquina.Text Then
                Else
                    registro.ShowDialog()
                    Me.Hide()
                End If
            End If

            If regipru = "1" Then
            Else
                Try
                    Dim nombre_fichero4 As String
                    nombre_fichero4 = "c:\infoBELREZA\rDSC3.dp"

                    Dim fic4 As FileStream = File.Open(nombre_fichero4, FileMode.OpenOrCreate, FileAccess.Read)

                    Dim ficReader4 As New StreamReader(fic4)

                    ' SREG from rDSC3 must equal registro.Label9. Each check opens the dialog on
                    ' its own, so a copy that fails several of them sees registro more than once.
                    SREG = ficReader4.ReadLine

                    ficReader4.Close()
                    registro.nserie.Text = SREG
                    inicio.nserie.Text = SREG
                    acercade.nserie.Text = SREG
                    If SREG = registro.Label9.Text Then
                        'ok, esta registrado
                    Else
                        registro.ShowDialog()
                        Me.Hide()
                    End If

                Catch
                End Try


                ' After the file checks, regi decides the outcome. A value other than "1" shows
                ' registro; "1" shows the splash with its timer running and disables the register
                ' menu item.
                If regi <> "1" Then
                    registro.ShowDialog()
                Else

                    inicio.Timer1.Enabled = True
                    inicio.ShowDialog()

                    RegistrarDCPRetailToolStripMenuItem.Enabled = False
                End If
            End If


        End If

' Every path reaches this label, either by falling through or through the running-trial jump.
conectar:
        ' Both run before anything below uses DBCon or dbCon_ext.
        Conexion()
        Conexion_externa()

        PictureBox12.Visible = True
        iad.Text = "I.A.D.: Cargando Drivers Nitgen ..."
        ' Timer24 and PictureBox12 stay on while the slow steps below run, and both are turned off
        ' after the external server step.
        Timer24.Enabled = True

        ' recuperar_configuracion(4) leaves the stored schema version in tvalor, and Val compares
        ' the two as numbers. "1.12" (1.12) is below "1.18b" (1.18), so the loop runs; "1.18b"
        ' itself compares equal, so the loop is skipped.
        recuperar_configuracion(4)
        bdnec = tvalor
        If Val(bdnec) < Val(versionbd) Then

            Select Case idioma
                Case 0

                Case 1

            End Select

            ' Each case must either Exit Do or move bdnec to the next version. A case that does
            ' neither repeats the same statements forever. Versions 1.12 to 1.16 step forward one
            ' at a time and store the version each step reaches, so a database at 1.12 runs every
            ' step up to 1.17 in turn and then exits, and one whose step fails resumes there.
            Do
                Dim comando As MySqlCommand
                Dim queryString As String
                ' Each pass closes and reopens DBCon before running that step's statements; pbd
                ' shows red while they run.
                If DBCon IsNot Nothing Then
                    DBCon.Close()
                End If
                DBCon.Open()
                pbd.BackColor = Color.Red
                Select Case bdnec

                    ' A stored "0" leaves the loop without touching the schema.
                    Case "0"
                        Exit Do
                    Case "1.12"
                        queryString = "ALTER TABLE `BELREZA`.`incidencias` ADD COLUMN `nombre_incidencia` varchar(40) NULL DEFAULT NULL;"
                        comando = New MySqlCommand
                        comando.CommandText = queryString
                        comando.CommandType = CommandType.Text
                        comando.Connection = DBCon
                        comando.ExecuteNonQuery()
                        ' No Exit Do here, so the next pass runs case "1.13".
                        bdnec = "1.13"
                        ' Stores the version reached with index 4, the same index
                        ' recuperar_configuracion reads before the loop.
                        Call UPDATE_CONFIGURACION(bdnec, 4)
                    Case "1.13"
                        queryString = "ALTER TABLE `BELREZA`.`CONFIsoftware` ADD COLUMN `nombre_proceso` varchar(40) NULL DEFAULT NULL;"
                        comando = New MySqlCommand
                        comando.CommandText = queryString
                        comando.CommandType = CommandType.Text
                        comando.Connection = DBCon
                        comando.ExecuteNonQuery()
                        queryString = "ALTER TABLE `BELREZA`.`CONFIsoftware` ADD COLUMN `min_max` varchar(140) NULL DEFAULT NULL;"
                        comando = New MySqlCommand
                        comando.CommandText = queryString
                        comando.CommandType = CommandType.Text
                        comando.Connection = DBCon
                        comando.ExecuteNonQuery()
                        bdnec = "1.14"
                        Call UPDATE_CONFIGURACION(bdnec, 4)

                    Case "1.14"
                        queryString = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Administrador` varchar(30);"
                        comando = New MySqlCommand
                        comando.CommandText = queryString
                        comando.CommandType = CommandType.Text
                        comando.Connection = DBCon
                        comando.ExecuteNonQuery()

                        bdnec = "1.15"

                        Call UPDATE_CONFIGURACION(bdnec, 4)

                    Case "1.15"
                        queryString = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `min_max` varchar(8) Not NULL;"
                        comando = New MySqlCommand
                        comando.CommandText = queryString
                        comando.CommandType = CommandType.Text
                        comando.Connection = DBCon
                        comando.ExecuteNonQuery()

                        bdnec = "1.16"

                        Call UPDATE_CONFIGURACION(bdnec, 4)

                    Case "1.16"
                        'crear tabla fichajes
                        queryString = "CREATE TABLE `BELREZA`.`fichajes` (  `id` int(11) NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
                        comando = New MySqlCommand
                        comando.CommandText = queryString
                        comando.CommandType = CommandType.Text
                        comando.Connection = DBCon
                        comando.ExecuteNonQuery()

                        queryString = "ALTER TABLE `BELREZA`.`fichajes` ADD COLUMN `Codusuario` varchar(40) NULL DEFAULT NULL;"
                        comando = New MySqlCommand
                        comando.CommandText = queryString
                        comando.CommandType = CommandType.Text
                        comando.Connection = DBCon
                        comando.ExecuteNonQuery()

                        queryString = "ALTER TABLE `BELREZA`.`fichajes` ADD COLUMN `Usuario` varchar(40) NULL DEFAULT NULL;"
                        comando = New MySqlCommand
                        comando.CommandText = queryString
                        comando.CommandType = CommandType.Text
                        comando.Connection = DBCon
                        comando.ExecuteNonQuery()

                        queryString = "ALTER TABLE `BELREZA`.`fichajes` ADD COLUMN `Fecha` date;"
                        comando = New MySqlCommand
                        comando.CommandText = queryString
                        comando.CommandType = CommandType.Text
                        comando.Connection = DBCon
                        comando.ExecuteNonQuery()

                        queryString = "ALTER TABLE `BELREZA`.`fichajes` ADD COLUMN `Hora` varchar(40) NULL DEFAULT NULL;"
                        comando = New MySqlCommand
                        comando.CommandText = queryString
                        comando.CommandType = CommandType.Text
                        comando.Connection = DBCon
                        comando.ExecuteNonQuery()

                        queryString = "ALTER TABLE `BELREZA`.`fichajes` ADD COLUMN `Accion` varchar(140) NULL DEFAULT NULL;"
                        comando = New MySqlCommand
                        comando.CommandText = queryString
                        comando.CommandType = CommandType.Text
                        comando.Connection = DBCon
                        comando.ExecuteNonQuery()

                        queryString = "ALTER TABLE `BELREZA`.`fichajes` ADD COLUMN `ES` varchar(40) NULL DEFAULT NULL;"
                        comando = New MySqlCommand
                        comando.CommandText = queryString
                        comando.CommandType = CommandType.Text
                        comando.Connection = DBCon
                        comando.ExecuteNonQuery()


                        bdnec = "1.17"

                        Call UPDATE_CONFIGURACION(bdnec, 4)

                    Case "1.17"
                        queryString = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `usu_simpel` varchar(40) NULL DEFAULT NULL;"
                        comando = New MySqlCommand
                        comando.CommandText = queryString
                        comando.CommandType = CommandType.Text
                        comando.Connection = DBCon
                        comando.ExecuteNonQuery()

                        queryString = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `pass_simpel` varchar(40) NULL DEFAULT NULL;"
                        comando = New MySqlCommand
                        comando.CommandText = queryString
                        comando.CommandType = CommandType.Text
                        comando.Connection = DBCon
                        comando.ExecuteNonQuery()

                        queryString = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `HORARIO` int(11) NOT NULL DEFAULT 0;"
                        comando = New MySqlCommand
                        comando.CommandText = queryString
                        comando.CommandType = CommandType.Text
                        comando.Connection = DBCon
                        comando.ExecuteNonQuery()

                        queryString = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `DEPARTAMENTO` int(11) NOT NULL DEFAULT 0;"
                        comando = New MySqlCommand
                        comando.CommandText = queryString
                        comando.CommandType = CommandType.Text
                        comando.Connection = DBCon
                        comando.ExecuteNonQuery()

                        queryString = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `seccion` int(11) NOT NULL DEFAULT 0;"
                        comando = New MySqlCommand
                        comando.CommandText = queryString
                        comando.CommandType = CommandType.Text
                        comando.Connection = DBCon
                        comando.ExecuteNonQuery()

                        queryString = "ALTER TABLE `BELREZA`.`CONFIsoftware` ADD COLUMN `soft_simpel` varchar(5) NULL DEFAULT NULL;"
                        comando = New MySqlCommand
                        comando.CommandText = queryString
                        comando.CommandType = CommandType.Text
                        comando.Connection = DBCon
                        comando.ExecuteNonQuery()


                        ' The last step stores versionbd itself ("1.18b") rather than a step
                        ' number, so the next start finds Val equal to Val(versionbd) and skips
                        ' the loop.
                        Call UPDATE_CONFIGURACION(versionbd, 4)
                        Exit Do

                    ' Any value not listed, for example "1.11", leaves the loop with no schema
                    ' change and no stored update.
                    Case Else
                        Exit Do

                End Select
            Loop
            DBCon.Close()


            Select Case idioma
                Case 0

                    ' The status text shows tvalor, the value read by recuperar_configuracion
                    ' before the loop.
                    checkbd.Text = "Base Datos version " & tvalor & " - Ok"
                    pbd.BackColor = Color.Green
                Case 1
                    checkbd.Text = "Database version " & tvalor & " - Ok"

            End Select

        Else
            Select Case idioma

                Case 0
                    checkbd.Text = "Base Datos version " & tvalor & " - Ok"

                Case 1
                    checkbd.Text = "Database version " & tvalor & " - Ok"

            End Select
        End If


        ' CheckBox1 is restored from the Hamster2 setting rather than from a file.
        CheckBox1.CheckState = My.Settings.Hamster2
        Try
            Dim fichero11 As FileStream
            Dim ficherol11 As StreamReader
            fichero11 = File.Open("c:\infoBELREZA\dcas.dp", FileMode.OpenOrCreate, FileAccess.Read)
            ficherol11 = New StreamReader(fichero11)
            Dim estado11 As String = ficherol11.ReadLine
            ' Closed before the box is set: CheckedChanged writes these files.
            ficherol11.Close()
            Try
                ' CInt maps the stored line onto CheckState (0 unchecked, 1 checked, 2
                ' indeterminate); an unparsable line leaves the box unchanged.
                CheckBox2.CheckState = CInt(estado11)
            Catch
            End Try
        Catch
        End Try
        Try
            Dim fichero12 As FileStream
            Dim ficherol12 As StreamReader
            ' Same pattern as dcas.dp: the stored line becomes CheckBox3's state, and any failure
            ' leaves the box as it was.
            fichero12 = File.Open("c:\infoBELREZA\s.dp", FileMode.OpenOrCreate, FileAccess.Read)
            ficherol12 = New StreamReader(fichero12)
            Dim estado12 As String = ficherol12.ReadLine
            ficherol12.Close()
            Try
                CheckBox3.CheckState = CInt(estado12)
            Catch
            End Try
        Catch
        End Try

        ' The terminal configuration is loaded before the sixteen cerra_p calls, which run in
        ' fixed order.
        recuperar_confiterminales()
        cerra_p1()
        cerra_p2()
        cerra_p3()
        cerra_p4()
        cerra_p5()
        cerra_p6()
        cerra_p7()
        cerra_p8()
        cerra_p9()
        cerra_p10()
        cerra_p11()
        cerra_p12()
        cerra_p13()
        cerra_p14()
        cerra_p15()
        cerra_p16()

        ultid()

        ' A codalta of "1" reveals the admin group boxes and menu items, stops Timer3 and sets
        ' especial to "Si". Any other value leaves them as designed and sets "No".
        If altausuario.codalta.Text = "1" Then
            GroupBox6.Visible = True
            GroupBox8.Visible = True

            ConfiguracionToolStripMenuItem.Visible = True
            BaseDeDatosToolStripMenuItem.Visible = True
            FichajesToolStripMenuItem.Visible = True
            DepartamentosToolStripMenuItem.Visible = True
            UsuariosToolStripMenuItem.Visible = True
            GroupBox7.Visible = True
            Timer3.Enabled = False
            especial = "Si"
        Else
            especial = "No"
        End If


        iad.Text = "I.A.D.: Conectando con servidor principal I.A.D. ( Inteligencia Artificial de Velnenix )..."

        ' With no stored id_iae, existo_en_IAD handles first contact. Otherwise the id is shown,
        ' the last connection is reported and instructions are fetched, in that order.
        If My.Settings.id_iae = "" Then

            existo_en_IAD()

        Else

            la_ID_IAD.Text = My.Settings.id_iae

            iad.Text = "I.A.D.: Conectado con servidor principal I.A.D. ( Inteligencia Artificial de Velnenix ), esperando instrucciones ..."

            IAD_informa_ultima_conexion()

            IAD_recibe_intrucciones()

        End If

        ' Swaps the busy indicators for the done ones once the external server step returns.
        PictureBox12.Visible = False
        PictureBox11.Visible = True
        Timer24.Enabled = False
        iad.Visible = False
        iadok.Visible = True


        check_max_drive()

        ' USO_CPU's result is shown as a percentage and as PB2's value, so it must lie within
        ' PB2's Minimum to Maximum range.
        use = USO_CPU()
        Label22.Text = CStr(use) & " %"
        PB2.Value = use
        Timer4.Enabled = True
        Timer2.Enabled = True
        ' For copies not on trial, dia is 0 and Button1 is enabled; an expired trial at 31 days
        ' leaves it disabled.
        Button1.Enabled = Not (dia > 30 Or dia < 0)

        ' Lists whatever start_Up(True) returns.
        ListBox1.Items.Add(start_Up(True))

        Button1.Select()

    End Sub
    ''' <summary>
    ''' Fetches the command and message stored for My.Settings.id_iae from the external database,
    ''' reports a command only the first time it is seen, and then always runs IAD_Actua on the
    ''' values held.
    ''' </summary>
    Sub IAD_recibe_intrucciones()
        Dim comandoo As New MySql.Data.MySqlClient.MySqlCommand
        Dim dr As IDataReader

        ' An unreachable server ends the routine silently, so the labels keep their last values.
        If dbCon_ext IsNot Nothing Then
            dbCon_ext.Close()
        End If
        Try
            dbCon_ext.Open()

        Catch
            Exit Sub
        End Try

        comandoo.Connection = dbCon_ext
        comandoo.CommandText = "select * from iadbdc946111b3 where ID = @id;"
        ' The id is passed as a parameter, not pasted into the SQL text.
        comandoo.Parameters.AddWithValue("@id", My.Settings.id_iae)
        comandoo.CommandType = CommandType.Text
        Try
            dr = comandoo.ExecuteReader
        Catch
            Try
                IAD_Actua()
            Catch
            End Try
            'No ha leido , sigue mostrando el ultimo mensaje
            Exit Sub
        End Try


        ' Each row overwrites comando_IAD and mensaje_IAD, so with several rows for the id the
        ' last one wins. With no rows they keep their prior values.
        Do While dr.Read
            Try
                comando_IAD = dr.Item("comando")

                mensaje_IAD = dr.Item("mensaje")

                Try
                    ' A missing or null date makes the assignment throw. The inner Catch then
                    ' shows "Sin determinar" and leaves My.Settings.fecha_hasta_Asistencia as it
                    ' was.
                    fecha_fin_Asis = dr.Item("Fecha_hasta_asistencia")

                    f_hasta_Asis.Text = dr.Item("Fecha_hasta_asistencia")

                    My.Settings.fecha_hasta_Asistencia = fecha_fin_Asis

                Catch ex As Exception
                    f_hasta_Asis.Text = "Sin determinar"
                End Try
            Catch ex As Exception
                Try
                    ' If reading comando or mensaje fails, IAD_Actua works with the values already
                    ' held and the routine ends.
                    IAD_Actua()
                Catch
                End Try
                Exit Sub
                ' No hay mensaje en iadda , no cambia el mensaje
            End Try

        Loop


        dr.Close()

        ' ult_com_iad holds the command already handled, and only a different command updates the
        ' status and reports receipt. With "A" stored and "A" fetched nothing is reported; with
        ' "B" fetched it is.
        If My.Settings.ult_com_iad = comando_IAD Then
            'YA se ha trabajado con este comando
            'no cambia
        Else
            iad.Text = "I.A.D.: Ejecutando Instrucciones ..."

            IAD_informa_comando_recibido()
        End If
        ' IAD_Actua runs whether or not the command is new.
        IAD_Actua()
        dr = Nothing
        dbCon_ext.Close()

    End Sub

    ''' <summary>
    ''' Records the running versiondcpr as the authorised version, first on the external server for
    ''' this id and then in local settings.
    ''' </summary>
    Sub IAD_informa_ultima_version_permitida()


        If dbCon_ext IsNot Nothing Then
            dbCon_ext.Close()
        End If
        Try
            dbCon_ext.Open()
        Catch
            Exit Sub
        End Try

        Dim Cadena As String
        Dim comando As New MySql.Data.MySqlClient.MySqlCommand

        comando.Connection = dbCon_ext
        Cadena = Format(DateTime.Now.Date, "yyyy/MM/dd")


        ' Both values are passed as parameters rather than joined into the SQL.
        comando.CommandText = "update iadbdc946111b3 set ult_version_autorizada = @version where id = @id;"
        comando.Parameters.AddWithValue("@version", versiondcpr)
        comando.Parameters.AddWithValue("@id", My.Settings.id_iae)
        comando.CommandType = CommandType.Text
        comando.ExecuteNonQuery()

        ' These lines run only if the update returned without throwing, so the local copy is
        ' updated only after the server accepts it.
        My.Settings.ult_Version_autorizada = versiondcpr

        ultima_version_Autorizada.Text = My.Settings.ult_Version_autorizada
        ' Save writes the setting so that it survives restarts.
        My.Settings.Save()
        dbCon_ext.Close()

    End Sub

    Sub Limita_por_version(ByVal ult_version_Autorizada As String)

        Dim mi_version_actual As String

        mi_version_actual = ult_version_Autorizada

        Select Case mi_version_actual

            Case ""

                mi_version_actual = "2.01J"

            Case "2.01K"

        End Select

    End Sub
End Class
