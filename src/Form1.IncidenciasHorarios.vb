' Builds Form1's employee-absence report and work-schedule screens on the incidencias,
' tipos_incidencia and horarios tables, using the shared connections DBCon, DBCon2 and DBCon3.
' creartablatinc drops and rebuilds temporalinc, copies one user's absences in a date range into
' it row by row, and then calls showgrid6 to bind that table to Listadoinci's grid and report a
' summed total. The menu handlers fill a dialog's controls before showing it: empleadosincidencia
' lists absences with no end time, llenarnumhorarios lists the schedule ids that showdatahorarios
' loads into listhorarios, and insertnhorario saves a week from Nhorario as one horarios row. Each
' method that opens a connection first closes it when it is not Nothing, and user messages go to
' Form1's ListBox1 in Spanish or English according to idioma.
Imports MySql.Data.MySqlClient

Partial Public Class Form1
    Inherits Form

    '===========================================================
    'creartablatinc()
    'crear tabla temporal de incidencias ======================
    '===========================================================
    Sub creartablatinc()

        ' Rebuilds temporalinc with one employee's absences in the chosen date range, shows it in
        ' DataGrid4 and writes the summed hours to thoras. Index 0 of usuariosempa is the prompt
        ' entry, not a user; any other entry starts with the user code ("id - nombre").
        If Listadoinci.usuariosempa.SelectedIndex = 0 Then
            ' idioma 0 gives Spanish text and 1 gives English; any other value adds no message at
            ' all.
            Select Case idioma
                Case 0
                    ListBox1.Items.Add("Por favor Seleccione Usuario")
                Case 1
                    ListBox1.Items.Add("Please select User")
            End Select
        Else
            ToolStripStatusLabel1.Text = "Procesando..."
            ' showgrid6 reads temporalinc by a fixed name, so changing tabla here alone would make
            ' the grid read a different table from the one filled below.
            tabla = "temporalinc"

            If Not (DBCon Is Nothing) Then
                DBCon.Close()
            End If
            DBCon.Open()
            Dim comando2 As MySqlCommand
            ' The empty Catch lets the first run, when temporalinc does not exist yet, go on to
            ' create it instead of stopping.
            Try
                comando2 = New MySqlCommand
                comando2.CommandText = "drop table " + tabla
                comando2.CommandType = CommandType.Text
                comando2.Connection = DBCon
                comando2.ExecuteNonQuery()
            Catch
            End Try
            DBCon.Close()
            If Not (DBCon Is Nothing) Then
                DBCon.Close()
            End If
            DBCon.Open()
            Dim fechaG As DateTime = Now
            Dim fechae As String = Format(fechaG.Date, "yyyy/mm/dd")

            ' The table starts with only the auto-increment id; each ALTER below adds one nullable
            ' varchar(40) column, so dates, times and durations are all stored as text.
            Dim sqlstr = "CREATE TABLE `BELREZA`.`" & tabla & "` (  `id` int(11) NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
            Dim comando As MySqlCommand
            comando = New MySqlCommand
            comando.CommandText = sqlstr
            comando.CommandType = CommandType.Text
            comando.Connection = DBCon
            comando.ExecuteNonQuery()
            '==========================================================================================================
            sqlstr = "ALTER TABLE `BELREZA`.`" & tabla & "` ADD COLUMN `codusuario` varchar(40) NULL DEFAULT NULL;"
            comando = New MySqlCommand
            comando.CommandText = sqlstr
            comando.CommandType = CommandType.Text
            comando.Connection = DBCon
            comando.ExecuteNonQuery()
            '==========================================================================================================
            sqlstr = "ALTER TABLE `BELREZA`.`" & tabla & "` ADD COLUMN `usuario` varchar(40) NULL DEFAULT NULL;"
            comando = New MySqlCommand
            comando.CommandText = sqlstr
            comando.CommandType = CommandType.Text
            comando.Connection = DBCon
            comando.ExecuteNonQuery()
            '===================================================================================================
            sqlstr = "ALTER TABLE `BELREZA`.`" & tabla & "` ADD COLUMN `fecha` varchar(40) NULL DEFAULT NULL;"
            comando = New MySqlCommand
            comando.CommandText = sqlstr
            comando.CommandType = CommandType.Text
            comando.Connection = DBCon
            comando.ExecuteNonQuery()
            '==================================================================================================
            sqlstr = "ALTER TABLE `BELREZA`.`" & tabla & "` ADD COLUMN `incidencia` varchar(40) NULL DEFAULT NULL;"
            comando = New MySqlCommand
            comando.CommandText = sqlstr
            comando.CommandType = CommandType.Text
            comando.Connection = DBCon
            comando.ExecuteNonQuery()
            '================================================================================================
            sqlstr = "ALTER TABLE `BELREZA`.`" & tabla & "` ADD COLUMN `nombre_incidencia` varchar(40) NULL DEFAULT NULL;"
            comando = New MySqlCommand
            comando.CommandText = sqlstr
            comando.CommandType = CommandType.Text
            comando.Connection = DBCon
            comando.ExecuteNonQuery()
            '================================================================================================
            sqlstr = "ALTER TABLE `BELREZA`.`" & tabla & "` ADD COLUMN `Entrada` varchar(40) NULL DEFAULT NULL;"
            comando = New MySqlCommand
            comando.CommandText = sqlstr
            comando.CommandType = CommandType.Text
            comando.Connection = DBCon
            comando.ExecuteNonQuery()
            '================================================================================================
            sqlstr = "ALTER TABLE `BELREZA`.`" & tabla & "` ADD COLUMN `Salida` varchar(40) NULL DEFAULT NULL;"
            comando = New MySqlCommand
            comando.CommandText = sqlstr
            comando.CommandType = CommandType.Text
            comando.Connection = DBCon
            comando.ExecuteNonQuery()
            '=====================================================================================================
            sqlstr = "ALTER TABLE `BELREZA`.`" & tabla & "` ADD COLUMN `Horas_de_Incidencia` varchar(40) NULL DEFAULT NULL;"
            comando = New MySqlCommand
            comando.CommandText = sqlstr
            comando.CommandType = CommandType.Text
            comando.Connection = DBCon
            comando.ExecuteNonQuery()


            '================================================================================================
            DBCon.Close()

            ' hrinc keeps its value from one row to the next, so if sTiempo fails for a row, that
            ' row reuses the previous row's duration (00:00:00 for the first row). horasenincid
            ' starts at Date.MinValue and grows by each row's duration.
            Dim hrinc As DateTime
            Dim horasenincid As DateTime
            If Not (DBCon2 Is Nothing) Then
                DBCon2.Close()
            End If
            DBCon2.Open()
            comando = New MySqlCommand
            comando.Connection = DBCon2
            ' BETWEEN includes both end dates, and the bounds are the raw text of the two date
            ' controls.
            comando.CommandText = "SELECT * FROM incidencias where (codusuario = @codusuario) and (fecha between @fecha1 And @fecha2)"
            ' The user code is the text before the first " - "; for example "12 - nombre" gives
            ' "12".
            comando.Parameters.AddWithValue("@codusuario", Split(Listadoinci.usuariosempa.Text, " - ")(0))
            comando.Parameters.AddWithValue("@fecha1", Listadoinci.fechalistadosemp1.Text)
            comando.Parameters.AddWithValue("@fecha2", Listadoinci.fechalistadosemp2.Text)
            comando.CommandType = CommandType.Text
            Dim reader As IDataReader

            Dim usuario As String
            Dim incidencia As String
            Try
                ' If the query fails, the method exits here, and the status label still reads
                ' Procesando... because the reset at the end is skipped.
                reader = comando.ExecuteReader()
            Catch
                ListBox1.Items.Add("Error " & Err.Description)
                Exit Sub
            End Try

            ' Every matching incidencias row becomes exactly one temporalinc row.
            Do While reader.Read()

                usuario = reader("usuaRIO")
                incidencia = reader("incidencia")
                Dim fecha As Date = reader("fecha")
                Dim nombreinci As String = reader("nombre_incidencia")
                fechaG = Now
                Dim horainc As Date
                ' horainc starts as the current time to the minute. It is the end time used when
                ' the row has no Hora_final.
                horainc = fechaG.ToShortTimeString
                Dim horain As Date = reader("hora_inicio")
                Try
                    ' A NULL Hora_final makes this cast throw, and the empty Catch leaves horainc
                    ' at the current time, so an absence that is still open is measured up to now.
                    horainc = reader("Hora_final")
                Catch
                End Try
                Try
                    ' A failure in sTiempo is swallowed, and hrinc keeps its earlier value.
                    hrinc = sTiempo(horain, horainc)
                Catch
                End Try

                '----------
                ' Lee tiempo
                horasenincid = horasenincid.AddHours(hrinc.Hour)
                ' Only the time of day of hrinc is added, so its date part never counts. For
                ' example, 01:30:00 followed by 02:45:00 leaves horasenincid at 04:15:00 past
                ' Date.MinValue, and totals past 24 hours roll into the day part.
                horasenincid = horasenincid.AddMinutes(hrinc.Minute)
                horasenincid = horasenincid.AddSeconds(hrinc.Second)

                ' Inserts go through DBCon3 because DBCon2 is still held by the open reader, and a
                ' MySQL connection serves only one open reader at a time.
                If Not (DBCon3 Is Nothing) Then
                    DBCon3.Close()
                End If
                DBCon3.Open()

                Dim sqlstr7 = "INSERT INTO " & tabla & " (codusuario,usuario,fecha,incidencia,nombre_incidencia, entrada,salida, horas_de_incidencia) values(@codusuario,@usuario,@fecha,@incidencia,@nombre_incidencia,@entrada,@salida, @horas_de_incidencia)"

                comando = New MySqlCommand
                comando.CommandText = sqlstr7
                ' Stored as the same user code used to filter, not as a value read from the row.
                comando.Parameters.AddWithValue("@codusuario", Split(Listadoinci.usuariosempa.Text, " - ")(0))
                comando.Parameters.AddWithValue("@usuario", usuario)
                ' CStr formats the date and the times with the machine's current culture, so the
                ' stored text follows its regional settings.
                comando.Parameters.AddWithValue("@fecha", CStr(fecha))
                comando.Parameters.AddWithValue("@incidencia", incidencia)
                comando.Parameters.AddWithValue("@nombre_incidencia", nombreinci)
                comando.Parameters.AddWithValue("@entrada", CStr(horain))
                comando.Parameters.AddWithValue("@salida", CStr(horainc))
                comando.Parameters.AddWithValue("@horas_de_incidencia", CStr(hrinc))
                comando.CommandType = CommandType.Text
                comando.Connection = DBCon3
                ' DBCon3 is opened and closed around each single INSERT, once per source row.
                comando.ExecuteNonQuery()
                DBCon3.Close()

            Loop
            reader.Close()
            reader = Nothing
            ' The grid and the total are refreshed only after every row has been copied; showgrid6
            ' then opens DBCon and reads temporalinc back.
            DBCon2.Close()
            '-------------------END Insert data to temp incid table ----------------------------------
            showgrid6()
            ' The days horasenincid has rolled into since day 1 of year 1 count as 24 hours each,
            ' so a total over 24 hours shows as, for example, 26:15:00.
            Dim totinc As String = Format(Int((horasenincid - Date.MinValue).TotalHours), "00") & Format(horasenincid, ":mm:ss")
            Select Case idioma
                Case 0
                    Listadoinci.thoras.Text = "Total Horas en Incidencias: " & totinc
                Case 1
                    Listadoinci.thoras.Text = "Total Hours in Incidence: " & totinc
            End Select

            ' The status label is cleared only on this path, which runs after a successful read.
            ToolStripStatusLabel1.Text = ""

        End If
    End Sub
    '===========================================================
    'showgrid6()
    'Show grid temporal incidencias============================
    '===========================================================
    Private Sub showgrid6()

        ' Loads every row of temporalinc into a new DataSet and binds its first table's default
        ' view to DataGrid4. If Fill fails, the error goes to Form1's ListBox1 and the grid keeps
        ' its previous data source.
        Dim da As MySqlDataAdapter
        Dim ds As DataSet
        Dim comando As New MySqlCommand
        With Listadoinci
            If Not (DBCon Is Nothing) Then
                DBCon.Close()
            End If
            DBCon.Open()
            comando.Connection = DBCon
            comando.CommandText = "SELECT * FROM temporalinc"
            comando.CommandType = CommandType.Text
            comando.Connection = DBCon
            da = New MySqlDataAdapter(comando)
            ds = New DataSet
            Try
                da.Fill(ds)
                .DataGrid4.DataSource = ds.Tables(0).DefaultView
            Catch
                ListBox1.Items.Add("Error " & Err.Description)
            End Try
            DBCon.Close()
        End With
    End Sub

    ''' <summary>
    ''' The list is rebuilt on each click before empleinci is shown modally, so it reflects the
    ''' database at that moment.
    ''' </summary>
    Private Sub EmpleadosEnIncidenciaAcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmpleadosEnIncidenciaAcToolStripMenuItem.Click
        empleadosincidencia()
        empleinci.ShowDialog()
    End Sub
    '===========================================================
    'empleadosincidencia()
    'empleados en inciencia ===================================
    '===========================================================
    Sub empleadosincidencia()

        ' Lists in empleinci each absence that has no end time, as user and absence-type
        ' description. It scans all of incidencias on DBCon and looks up each open row's type on
        ' DBCon2.
        With empleinci
            .ListBox1.Items.Clear()
            Dim tab As String = "0,80"
            Dim etiquetas As String
            Select Case idioma
                Case 0
                    etiquetas = "Empleado,Incidencia"
                Case 1
                    etiquetas = "User ,Incidence"
            End Select
            Dim Lin As Integer

            With .ListBox1
                If Not (DBCon Is Nothing) Then
                    DBCon.Close()
                End If
                DBCon.Open()


                Dim comando As MySqlCommand
                comando = New MySqlCommand
                comando.Connection = DBCon
                ' Every user and every date is read here; the only filter is the empty Hora_final
                ' test inside the loop.
                comando.CommandText = "SELECT * FROM incidencias"
                comando.CommandType = CommandType.Text

                Dim reader As IDataReader
                Dim hora_final As String
                Try
                    reader = comando.ExecuteReader()
                Catch
                    ' This unqualified ListBox1 is Form1's list, not empleinci's, so errors appear
                    ' on the main form.
                    ListBox1.Items.Add("Error " & Err.Description)
                    Exit Sub
                End Try

                Do While reader.Read()
                    hora_final = ""
                    Try
                        ' hora_final stays empty when Hora_final is NULL, because the failing cast is
                        ' swallowed. That empty value is what marks an absence as still open.
                        hora_final = reader("Hora_final")
                    Catch
                    End Try
                    ' The type lookup uses DBCon2 because DBCon is held by the outer reader until
                    ' the loop ends.
                    If hora_final = "" Then
                        If Not (DBCon2 Is Nothing) Then
                            DBCon2.Close()
                        End If
                        DBCon2.Open()
                        Dim comando2 As MySqlCommand
                        comando2 = New MySqlCommand
                        comando2.Connection = DBCon2
                        comando2.CommandText = "SELECT * FROM tipos_incidencia where id = @id;"
                        comando2.Parameters.AddWithValue("@id", reader("incidencia"))
                        comando2.CommandType = CommandType.Text

                        Dim reader2 As IDataReader
                        Try
                            reader2 = comando2.ExecuteReader()
                        Catch
                            ListBox1.Items.Add("Error")
                            Exit Sub
                        End Try

                        Do While reader2.Read()
                            ' Replace turns commas into tabs so the user and the description line
                            ' up in columns; for example "u1,Baja" becomes "u1" and "Baja" split
                            ' by a tab. A comma inside either value also becomes a tab.
                            .Items.Add(Replace(reader("usuaRIO") & "," & reader2("descripcion"), ",", vbTab))
                        Loop
                        reader2.Close()
                        reader2 = Nothing
                        DBCon2.Close()
                    End If
                Loop
                reader.Close()
                reader = Nothing
                DBCon.Close()
            End With
        End With
    End Sub

    Private Sub NuevoHorarioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoHorarioToolStripMenuItem.Click
        ulthorario()
        Nhorario.ShowDialog()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        inicio.Show()
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        registro.Show()
    End Sub

    ''' <summary>
    ''' Saves the Nhorario dialog as one horarios row: controls with suffix _0 through _6 map in
    ''' order to the L, M, X, J, V, S and D column groups, each with two entry/exit pairs and a
    ''' flag.
    ''' </summary>
    Sub insertnhorario()
        ' These start at 0, so each day flag is 1 when its labo_ box is checked and 0 otherwise.
        Dim valelab0 As Integer
        Dim valelab1 As Integer
        Dim valelab2 As Integer
        Dim valelab3 As Integer
        Dim valelab4 As Integer
        Dim valelab5 As Integer
        Dim valelab6 As Integer
        With Nhorario
            If .labo_0.Checked = True Then
                valelab0 = 1
            End If
            If .labo_1.Checked = True Then
                valelab1 = 1
            End If
            If .labo_2.Checked = True Then
                valelab2 = 1
            End If
            If .labo_3.Checked = True Then
                valelab3 = 1
            End If
            If .labo_4.Checked = True Then
                valelab4 = 1
            End If
            If .labo_5.Checked = True Then
                valelab5 = 1
            End If
            If .labo_6.Checked = True Then
                valelab6 = 1
            End If


            If Not (DBCon Is Nothing) Then
                DBCon.Close()
            End If
            DBCon.Open()
            ' Times are stored as the raw text of the fields without parsing, so an empty field
            ' stores an empty string, and the flags are stored as the strings "1" or "0".
            Dim sqlstr = "INSERT INTO BELREZA.Horarios(LHE1,LHS1,LHE2,LHS2,LL,MHE1,MHS1,MHE2,MHS2,ML,XHE1,XHS1,XHE2,XHS2,XL,JHE1,JHS1,JHE2,JHS2,JL,VHE1,VHS1,VHE2,VHS2,VL,SHE1,SHS1,SHE2,SHS2,SL,DHE1,DHS1,DHE2,DHS2,DL) values( @LHE1,@LHS1,@LHE2,@LHS2,@LL,@MHE1,@MHS1,@MHE2,@MHS2,@ML,@XHE1,@XHS1,@XHE2,@XHS2,@XL,@JHE1,@JHS1,@JHE2,@JHS2,@JL,@VHE1,@VHS1,@VHE2,@VHS2,@VL,@SHE1,@SHS1,@SHE2,@SHS2,@SL,@DHE1,@DHS1,@DHE2,@DHS2,@DL)"

            Dim comando As New MySqlCommand
            comando.CommandText = sqlstr
            comando.Parameters.AddWithValue("@LHE1", .hentr1_0.Text)
            comando.Parameters.AddWithValue("@LHS1", .hsal1_0.Text)
            comando.Parameters.AddWithValue("@LHE2", .hentr2_0.Text)
            comando.Parameters.AddWithValue("@LHS2", .hsal2_0.Text)
            comando.Parameters.AddWithValue("@LL", CStr(valelab0))
            comando.Parameters.AddWithValue("@MHE1", .hentr1_1.Text)
            comando.Parameters.AddWithValue("@MHS1", .hsal1_1.Text)
            comando.Parameters.AddWithValue("@MHE2", .hentr2_1.Text)
            comando.Parameters.AddWithValue("@MHS2", .hsal2_1.Text)
            comando.Parameters.AddWithValue("@ML", CStr(valelab1))
            comando.Parameters.AddWithValue("@XHE1", .hentr1_2.Text)
            comando.Parameters.AddWithValue("@XHS1", .hsal1_2.Text)
            comando.Parameters.AddWithValue("@XHE2", .hentr2_2.Text)
            comando.Parameters.AddWithValue("@XHS2", .hsal2_2.Text)
            comando.Parameters.AddWithValue("@XL", CStr(valelab2))
            comando.Parameters.AddWithValue("@JHE1", .hentr1_3.Text)
            comando.Parameters.AddWithValue("@JHS1", .hsal1_3.Text)
            comando.Parameters.AddWithValue("@JHE2", .hentr2_3.Text)
            comando.Parameters.AddWithValue("@JHS2", .hsal2_3.Text)
            comando.Parameters.AddWithValue("@JL", CStr(valelab3))
            comando.Parameters.AddWithValue("@VHE1", .hentr1_4.Text)
            comando.Parameters.AddWithValue("@VHS1", .hsal1_4.Text)
            comando.Parameters.AddWithValue("@VHE2", .hentr2_4.Text)
            comando.Parameters.AddWithValue("@VHS2", .hsal2_4.Text)
            comando.Parameters.AddWithValue("@VL", CStr(valelab4))
            comando.Parameters.AddWithValue("@SHE1", .hentr1_5.Text)
            comando.Parameters.AddWithValue("@SHS1", .hsal1_5.Text)
            comando.Parameters.AddWithValue("@SHE2", .hentr2_5.Text)
            comando.Parameters.AddWithValue("@SHS2", .hsal2_5.Text)
            comando.Parameters.AddWithValue("@SL", CStr(valelab5))
            comando.Parameters.AddWithValue("@DHE1", .hentr1_6.Text)
            comando.Parameters.AddWithValue("@DHS1", .hsal1_6.Text)
            comando.Parameters.AddWithValue("@DHE2", .hentr2_6.Text)
            comando.Parameters.AddWithValue("@DHS2", .hsal2_6.Text)
            comando.Parameters.AddWithValue("@DL", CStr(valelab6))
            comando.CommandType = CommandType.Text
            comando.Connection = DBCon
            comando.ExecuteNonQuery()
            DBCon.Close()
        End With
    End Sub

    ''' <summary>
    ''' The combo is filled before the dialog opens, and only GroupBox1 is made visible.
    ''' </summary>
    Private Sub ListadoDeHorariosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListadoDeHorariosToolStripMenuItem.Click
        llenarnumhorarios()
        listhorarios.GroupBox1.Visible = True
        listhorarios.GroupBox2.Visible = False
        listhorarios.ShowDialog()
    End Sub
    '===========================================================
    'llenarnumhorarios()
    'boton para listadohorarios ===============================
    '===========================================================
    Sub llenarnumhorarios()
        ' Index 0 holds the prompt and schedule ids start at index 1. Setting SelectedIndex to 0
        ' needs the list to hold an item, which the prompt supplies only when idioma is 0 or 1.
        listhorarios.snhorario.Items.Clear()

        Select Case idioma
            Case 0
                listhorarios.snhorario.Items.Add("Escoja Horario")
            Case 1
                listhorarios.snhorario.Items.Add("Select Schedule")
        End Select
        listhorarios.snhorario.SelectedIndex = 0
        If Not (DBCon Is Nothing) Then
            DBCon.Close()
        End If
        DBCon.Open()
        Dim comando As MySqlCommand = New MySqlCommand
        comando.Connection = DBCon
        comando.CommandText = "SELECT * FROM horarios"
        comando.CommandType = CommandType.Text

        Dim reader As IDataReader
        Try
            reader = comando.ExecuteReader()
        Catch
            ListBox1.Items.Add("Error " & Err.Description)
            Exit Sub
        End Try
        Do While reader.Read()
            ' Ids are added in the order the query returns them, since it has no ORDER BY.
            listhorarios.snhorario.Items.Add(reader("id"))
        Loop
        reader.Close()
        reader = Nothing
        DBCon.Close()
    End Sub
    '===========================================================
    'showdatahorarios()
    'muestra datos del horario listado=========================
    '===========================================================
    Sub showdatahorarios(ByVal id As Integer)
        If Not (DBCon Is Nothing) Then
            DBCon.Close()
        End If
        DBCon.Open()
        Dim comando As MySqlCommand = New MySqlCommand
        comando.Connection = DBCon
        comando.CommandText = "SELECT * FROM horarios where id = '" & id & "'"
        comando.CommandType = CommandType.Text

        Dim reader As IDataReader
        Try
            reader = comando.ExecuteReader()
        Catch
            ListBox1.Items.Add("Error " & Err.Description)

            Exit Sub
        End Try

        Dim valelab0 As Integer
        Dim valelab1 As Integer
        Dim valelab2 As Integer
        Dim valelab3 As Integer
        Dim valelab4 As Integer
        Dim valelab5 As Integer
        Dim valelab6 As Integer
        ' If no row matches, the loop never runs and every field keeps what it showed before.
        Do While reader.Read()
            With listhorarios
                .hentr1_0.Text = reader("lhe1")
                .hsal1_0.Text = reader("lhs1")
                .hentr2_0.Text = reader("lhe2")
                .hsal2_0.Text = reader("lhs2")
                ' The stored flag is converted to Integer; 1 checks the box and any other value
                ' clears it.
                valelab0 = reader("ll")
                If valelab0 = 1 Then
                    .labo_0.Checked = True
                Else
                    .labo_0.Checked = False
                End If

                .hentr1_1.Text = reader("mhe1")
                .hsal1_1.Text = reader("mhs1")
                .hentr2_1.Text = reader("mhe2")
                .hsal2_1.Text = reader("mhs2")
                valelab1 = reader("ml")
                If valelab1 = 1 Then
                    .labo_1.Checked = True
                Else
                    .labo_1.Checked = False
                End If

                .hentr1_2.Text = reader("xhe1")
                .hsal1_2.Text = reader("xhs1")
                .hentr2_2.Text = reader("xhe2")
                .hsal2_2.Text = reader("xhs2")
                valelab2 = reader("xl")
                If valelab2 = 1 Then
                    .labo_2.Checked = True
                Else
                    .labo_2.Checked = False
                End If

                .hentr1_3.Text = reader("jhe1")
                .hsal1_3.Text = reader("jhs1")
                .hentr2_3.Text = reader("jhe2")
                .hsal2_3.Text = reader("jhs2")
                valelab3 = reader("jl")
                If valelab3 = 1 Then
                    .labo_3.Checked = True
                Else
                    .labo_3.Checked = False
                End If

                .hentr1_4.Text = reader("vhe1")
                .hsal1_4.Text = reader("vhs1")
                .hentr2_4.Text = reader("vhe2")
                .hsal2_4.Text = reader("vhs2")
                valelab4 = reader("vl")
                If valelab4 = 1 Then
                    .labo_4.Checked = True
                Else
                    .labo_4.Checked = False
                End If

                .hentr1_5.Text = reader("she1")
                .hsal1_5.Text = reader("shs1")
                .hentr2_5.Text = reader("she2")
                .hsal2_5.Text = reader("shs2")
                valelab5 = reader("sl")
                If valelab5 = 1 Then
                    .labo_5.Checked = True
                Else
                    .labo_5.Checked = False
                End If

                .hentr1_6.Text = reader("dhe1")
                .hsal1_6.Text = reader("dhs1")
                .hentr2_6.Text = reader("dhe2")
                .hsal2_6.Text = reader("dhs2")
                valelab6 = reader("dl")
                If valelab6 = 1 Then
                    .labo_6.Checked = True
                Else
                    .labo_6.Checked = False
                End If
            End With
        Loop
        reader.Close()
        reader = Nothing
        DBCon.Close()
    End Sub

    ''' <summary>
    ''' Drops the whole BELREZA schema and deletes the fingerprint file, but only when the typed code
    ''' equals the text of inicio.nserie.
    ''' </summary>
    Private Sub ElimiarBaseDeDatosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElimiarBaseDeDatosToolStripMenuItem.Click

        ' passwd2 is compared with the serial text shown on inicio, and nothing is dropped unless
        ' they are equal.
        Dim passwd2 As String
        Select Case idioma
            Case 0
                passwd2 = InputBox("Por favor introduzca el codigo de confirmacion", "Password")
            Case 1
                passwd2 = InputBox("Please enter the confirmation code", "Password")
        End Select
        If passwd2 = inicio.nserie.Text Then

            If Not (DBCon Is Nothing) Then
                DBCon.Close()
            End If
            DBCon.Open()

            ' Dropping the schema removes every table used in this file, including horarios,
            ' incidencias and temporalinc.
            Dim sqlstr2 As String = "Drop database BELREZA;"

            Dim comando2 = New MySqlCommand
            comando2.CommandText = sqlstr2
            comando2.CommandType = CommandType.Text
            comando2.Connection = DBCon
            comando2.ExecuteNonQuery()

            DBCon.Close()

            ' The database is already dropped before this delete runs, so if Kill raises an error,
            ' the schema is gone but the confirmation message and End are skipped.
            Kill("c:\infoBELREZA\DSChubc.fdb")

            ' The message is added just before End, which stops the whole program at once without
            ' raising the forms' closing events.
            Select Case idioma
                Case 0
                    ListBox1.Items.Add("Base de Datos y Huellas Borrada")
                Case 1
                    ListBox1.Items.Add("Database and Fingerprints Deleted")
            End Select
            End
        Else
            Select Case idioma
                Case 0
                    ListBox1.Items.Add("Identificacion Erronea")
                Case 1
                    ListBox1.Items.Add("Identification Error")
            End Select
        End If

    End Sub

End Class
