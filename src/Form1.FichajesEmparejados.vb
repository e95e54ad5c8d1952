' Loads data for the main form's menu dialogs from MySQL and, for the paired-punch report, writes
' a rebuilt table back. The routines share the connection DBCon: each one closes it, opens it,
' works, and closes it again. The pairing routine also uses DBCon2 to insert rows while DBCon
' still has a reader open. It rebuilds the table temporal from the chosen user's fichajes rows,
' matching each exit to the latest entry. showgrid5 then binds that table to the dialog's grid,
' and the three totals go to its labels. Query errors that are reported go to this form's own
' ListBox1, not to the dialog's.
Imports MySql.Data.MySqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub CrearBaseDeDatosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrearBaseDeDatosToolStripMenuItem.Click
        CrearBD.ShowDialog()
    End Sub
    ''' <summary>
    ''' The dialog's lists are filled before ShowDialog because ShowDialog blocks until the dialog
    ''' is closed.
    ''' </summary>
    Private Sub EmpleadosTrabajandoActualmenteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmpleadosTrabajandoActualmenteToolStripMenuItem.Click
        empleadostrabajando()
        empleact.ShowDialog()
    End Sub
    ''' <summary>
    ''' Sorts every row of usuarios by its df value into the empleact dialog's two lists, then
    ''' writes each list's count to emplet and emplea. Both lists are cleared first so that repeated
    ''' calls don't pile up names.
    ''' </summary>
    Sub empleadostrabajando()
        With empleact
            .ListBox1.Items.Clear()
            .ListBox2.Items.Clear()

            ' Closing first means the Open below always starts from a closed connection, because
            ' opening an ADO.NET connection that is already open raises an exception. The same
            ' close-then-open pattern recurs in every routine here.
            If DBCon Is Nothing = False Then
                DBCon.Close()
            End If

            DBCon.Open()

            Dim DR As IDataReader
            Dim COM As New MySqlCommand

            COM.Connection = DBCon
            COM.CommandText = ("SELECT * FROM usuarios")
            COM.CommandType = CommandType.Text

            Try
                DR = COM.ExecuteReader

            Catch ex As Exception
                ' ListBox1 without a leading dot is this form's list, not the dialog's. After this
                ' early exit the dialog still opens, with empty lists.
                ListBox1.Items.Add("Error " & Err.Description)
                Exit Sub
            End Try

            ' Only a df equal to "d" sends the name to ListBox1; every other value sends it to
            ' ListBox2.
            While DR.Read
                Estado = DR("df")
                If Estado = "d" Then
                    .ListBox1.Items.Add(DR("nombre"))
                Else
                    .ListBox2.Items.Add(DR("nombre"))
                End If
            End While
            DR.Close()
            DR = Nothing
            DBCon.Close()
            ' The counts are read after the loop, so each one equals the number of names just
            ' added to its list.
            .emplet.Text = .ListBox1.Items.Count
            .emplea.Text = .ListBox2.Items.Count

            If DBCon Is Nothing = False Then
                DBCon.Close()
            End If

            DBCon.Open()

            Dim R As IDataReader
            Dim C1 As New MySqlCommand

            C1.Connection = DBCon
            C1.CommandText = ("SELECT * FROM  usuarios ")
            C1.CommandType = CommandType.Text


            Try
                R = C1.ExecuteReader
            Catch ex As Exception
                ListBox1.Items.Add("Error " & Err.Description)
                Exit Sub
            End Try


            DBCon.Close()
        End With
    End Sub

    Private Sub FichajesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FichajesToolStripMenuItem.Click

    End Sub
    Private Sub TiposDeIncidenciaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TiposDeIncidenciaToolStripMenuItem.Click
        SHOWDATAinci()
        tipoinici.ShowDialog()
    End Sub
    ''' <summary>
    ''' Reads every row of tipos_incidencia and puts the descripcion of ids 1 to 9 into t1 to t9.
    ''' Rows with any other id are read but ignored, and a box whose id has no row keeps its
    ''' previous text.
    ''' </summary>
    Private Sub SHOWDATAinci()
        With tipoinici
            If DBCon Is Nothing = False Then
                DBCon.Close()
            End If


            DBCon.Open()
            Dim iddd As Object

            Dim R As IDataReader
            Dim C As New MySqlCommand

            C.Connection = DBCon
            C.CommandText = ("SELECT * FROM tipos_incidencia")
            C.CommandType = CommandType.Text



            Try
                R = C.ExecuteReader
            Catch ex As Exception
                ListBox1.Items.Add("Error " & Err.Description)
                Exit Sub
            End Try

            While R.Read
                ' iddd is declared As Object, so each comparison with a number below converts the
                ' value at run time.
                iddd = R("id")
                If iddd = 1 Then
                    .t1.Text = R("descripcion")

                ElseIf iddd = 2 Then
                    .t2.Text = R("descripcion")

                ElseIf iddd = 3 Then
                    .t3.Text = R("descripcion")

                ElseIf iddd = 4 Then
                    .t4.Text = R("descripcion")

                ElseIf iddd = 5 Then
                    .t5.Text = R("descripcion")

                ElseIf iddd = 6 Then
                    .t6.Text = R("descripcion")

                ElseIf iddd = 7 Then
                    .t7.Text = R("descripcion")

                ElseIf iddd = 8 Then
                    .t8.Text = R("descripcion")

                ElseIf iddd = 9 Then
                    .t9.Text = R("descripcion")


                End If

            End While
            R.Close()
            R = Nothing

            DBCon.Close()
        End With
    End Sub
    ''' <summary>
    ''' Writes t1 to t9 back to the rows with ids 1 to 9, the same mapping SHOWDATAinci reads. If
    ''' one update throws, the earlier ones stay written and the later ones are not run. An id with
    ''' no row is updated zero times without any error.
    ''' </summary>
    Sub actualizarinci()
        With tipoinici
            If DBCon Is Nothing = False Then
                DBCon.Close()
            End If
            DBCon.Open()
            Dim SQL As New MySqlCommand

            SQL.CommandText = "update tipos_incidencia set descripcion= @descripcion Where ID = '1'"
            SQL.Parameters.AddWithValue("@descripcion", .t1.Text)
            SQL.CommandType = CommandType.Text
            SQL.Connection = DBCon
            SQL.ExecuteNonQuery()

            ' A fresh command for each update keeps a single @descripcion in its parameter
            ' collection.
            SQL = New MySqlCommand
            SQL.CommandText = "update tipos_incidencia set descripcion= @descripcion Where ID = '2'"
            SQL.Parameters.AddWithValue("@descripcion", .t2.Text)

            SQL.CommandType = CommandType.Text
            SQL.Connection = DBCon
            SQL.ExecuteNonQuery()

            SQL = New MySqlCommand
            SQL.CommandText = "update tipos_incidencia set descripcion= @descripcion Where ID = '3'"
            SQL.Parameters.AddWithValue("@descripcion", .t3.Text)

            SQL.CommandType = CommandType.Text
            SQL.Connection = DBCon
            SQL.ExecuteNonQuery()

            SQL = New MySqlCommand
            SQL.CommandText = "update tipos_incidencia set descripcion= @descripcion Where ID = '4'"
            SQL.Parameters.AddWithValue("@descripcion", .t4.Text)

            SQL.CommandType = CommandType.Text
            SQL.Connection = DBCon
            SQL.ExecuteNonQuery()

            SQL = New MySqlCommand
            SQL.CommandText = "update tipos_incidencia set descripcion= @descripcion Where ID = '5'"
            SQL.Parameters.AddWithValue("@descripcion", .t5.Text)

            SQL.CommandType = CommandType.Text
            SQL.Connection = DBCon
            SQL.ExecuteNonQuery()

            SQL = New MySqlCommand
            SQL.CommandText = "update tipos_incidencia set descripcion= @descripcion Where ID = '6'"
            SQL.Parameters.AddWithValue("@descripcion", .t6.Text)

            SQL.CommandType = CommandType.Text
            SQL.Connection = DBCon
            SQL.ExecuteNonQuery()

            SQL = New MySqlCommand
            SQL.CommandText = "update tipos_incidencia set descripcion= @descripcion Where ID = '7'"
            SQL.Parameters.AddWithValue("@descripcion", .t7.Text)

            SQL.CommandType = CommandType.Text
            SQL.Connection = DBCon
            SQL.ExecuteNonQuery()

            SQL = New MySqlCommand
            SQL.CommandText = "update tipos_incidencia set descripcion= @descripcion Where ID = '8'"
            SQL.Parameters.AddWithValue("@descripcion", .t8.Text)

            SQL.CommandType = CommandType.Text
            SQL.Connection = DBCon
            SQL.ExecuteNonQuery()

            SQL = New MySqlCommand
            SQL.CommandText = "update tipos_incidencia set descripcion= @descripcion Where ID = '9'"
            SQL.Parameters.AddWithValue("@descripcion", .t9.Text)

            SQL.CommandType = CommandType.Text
            SQL.Connection = DBCon
            SQL.ExecuteNonQuery()


            DBCon.Close()
        End With
    End Sub
    Private Sub ListadoDeIncidenciasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListadoDeIncidenciasToolStripMenuItem.Click
        ' llenarusuarios runs first so that the dialog's user data is in place when it opens.
        llenarusuarios()
        Listadoinci.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds a worked-hours report for the user chosen in fichemp between two dates. It rebuilds
    ''' temporal and pairs each Entrada punch with the exit punches after it. One row is inserted
    ''' per exit, and worked time, retraso and anticipo are summed. Finally the grid is filled and
    ''' the totals are shown as hours:minutes:seconds.
    ''' </summary>
    Public Sub creartablatempfichajesemparaejados()

        ' resta1 holds the hour of the latest Entrada, resta2 the hour of the latest exit, and
        ' resta their difference. The tot variables start at the default Date and grow by hours,
        ' minutes and seconds, so their day part can run past one day.
        Dim resta As Date
        Dim resta1 As Date
        Dim resta2 As Date
        Dim retra As Date
        Dim anti As Date
        Dim totalhoras As Date
        Dim totretraso As Date
        Dim totantici As Date


        With fichemp
            If .usuariosempa.SelectedIndex = 0 Then
                ' idioma 0 gives the Spanish message and 1 the English one; any other value leaves
                ' without a message.
                Select Case Me.idioma
                    Case 0
                        ListBox1.Items.Add("Por favor Seleccione Usuario")
                    Case 1
                        ListBox1.Items.Add("Please, Select User")
                End Select
                Exit Sub

            End If

            Dim nom As String
            Dim nom1 As String

            nom = "temporal"

            Select Case idioma
                Case 0
                    ToolStripStatusLabel1.Text = "Procesando..."
                Case 1
                    ToolStripStatusLabel1.Text = "Procesing..."

            End Select

            Try
                If DBCon Is Nothing = False Then
                    DBCon.Close()
                End If

                DBCon.Open()
                Dim COM2 As MySqlCommand

                COM2 = New MySqlCommand
                ' The drop fails when temporal does not exist yet, for example on the first run,
                ' and the empty Catch lets the rebuild go on either way.
                COM2.CommandText = ("drop table " & nom)


                COM2.CommandType = CommandType.Text
                COM2.Connection = DBCon
                COM2.ExecuteNonQuery()
                DBCon.Close()

            Catch ex As Exception

            End Try

            ' After a failed drop DBCon can still be open, and this close handles that before the
            ' reopen.
            If DBCon Is Nothing = False Then
                DBCon.Close()
            End If

            DBCon.Open()


            ' The table starts with only the auto-increment id. Each ALTER below adds one
            ' varchar(40) column, so every value in temporal, the times included, is stored as
            ' text.
            nom1 = ("CREATE TABLE `" & nom & "` (  `id` int(11) NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;")
            Dim COMANDO As New MySqlCommand
            COMANDO.CommandText = nom1
            COMANDO.CommandType = CommandType.Text
            COMANDO.Connection = DBCon
            COMANDO.ExecuteNonQuery()

            nom1 = "ALTER TABLE `" & nom & "` ADD COLUMN `codusuario` varchar(40) NULL DEFAULT NULL;"
            COMANDO = New MySqlCommand
            COMANDO.CommandText = nom1
            COMANDO.CommandType = CommandType.Text
            COMANDO.Connection = DBCon
            COMANDO.ExecuteNonQuery()

            nom1 = "ALTER TABLE `" & nom & "` ADD COLUMN `usuario` varchar(40) NULL DEFAULT NULL;"
            COMANDO = New MySqlCommand
            COMANDO.CommandText = nom1
            COMANDO.CommandType = CommandType.Text
            COMANDO.Connection = DBCon
            COMANDO.ExecuteNonQuery()

            nom1 = "ALTER TABLE `" & nom & "` ADD COLUMN `fecha` varchar(40) NULL DEFAULT NULL;"
            COMANDO = New MySqlCommand
            COMANDO.CommandText = nom1
            COMANDO.CommandType = CommandType.Text
            COMANDO.Connection = DBCon
            COMANDO.ExecuteNonQuery()

            nom1 = "ALTER TABLE `" & nom & "` ADD COLUMN `Entrada` varchar(40) NULL DEFAULT NULL;"
            COMANDO = New MySqlCommand
            COMANDO.CommandText = nom1
            COMANDO.CommandType = CommandType.Text
            COMANDO.Connection = DBCon
            COMANDO.ExecuteNonQuery()

            nom1 = "ALTER TABLE `" & nom & "` ADD COLUMN `Salida` varchar(40) NULL DEFAULT NULL;"
            COMANDO = New MySqlCommand
            COMANDO.CommandText = nom1
            COMANDO.CommandType = CommandType.Text
            COMANDO.Connection = DBCon
            COMANDO.ExecuteNonQuery()

            nom1 = "ALTER TABLE `" & nom & "` ADD COLUMN `Horas_Trabajadas` varchar(40) NULL DEFAULT NULL;"
            COMANDO = New MySqlCommand
            COMANDO.CommandText = nom1
            COMANDO.CommandType = CommandType.Text
            COMANDO.Connection = DBCon
            COMANDO.ExecuteNonQuery()

            DBCon.Close()

            With fichemp
                If DBCon Is Nothing = False Then
                    DBCon.Close()
                End If

                DBCon.Open()
                Dim COM As New MySqlCommand

                COM.Connection = DBCon
                ' BETWEEN includes both end dates. The dates are sent as the raw text of the two
                ' fields, so they must be written in a form the fecha column compares correctly
                ' against.
                COM.CommandText = ("SELECT * FROM fichajes where (codusuario = @codusuario) and (fecha between @fecha1 And @fecha2)")
                ' The user code sent is the id before " - " in the chosen entry. Index 0 is the
                ' placeholder refused above.
                COM.Parameters.AddWithValue("@codusuario", Split(.usuariosempa.Text, " - ")(0))
                COM.Parameters.AddWithValue("@fecha1", .fechalistadosemp1.Text)
                COM.Parameters.AddWithValue("@fecha2", .fechalistadosemp2.Text)

                COM.CommandType = CommandType.Text


                Dim username2 As String
                Dim estado2 As String
                Dim fecha2 As String
                Dim DR1 As IDataReader


                Try
                    DR1 = COM.ExecuteReader
                Catch ex As Exception
                    ListBox1.Items.Add("Error " & Err.Description)
                    Exit Sub
                End Try


                ' The query has no ORDER BY, so rows are paired in the order the server returns
                ' them.
                While DR1.Read

                    username2 = DR1("usuaRIO")
                    estado2 = DR1("ES")
                    fecha2 = DR1("fecha")


                    ' If retraso cannot be read as a Date, retra is set to 00:00:00, so the row adds
                    ' nothing below. The same holds for anticipo and anti.
                    Try
                        retra = DR1("retraso")
                    Catch ex As Exception
                        retra = "00:00:00"
                    End Try
                    Try
                        anti = DR1("anticipo")
                    Catch ex As Exception
                        anti = "00:00:00"
                    End Try

                    ' Retraso and anticipo are added on Entrada rows and on exit rows alike, so
                    ' every punch row contributes its own values to the totals.
                    If estado2 = "Entrada" Then
                        ' resta1 keeps this hour until the next Entrada. Two exits in a row both
                        ' pair with it, and an exit before any Entrada pairs with the default Date
                        ' at midnight.
                        resta1 = DR1("hora")

                        totretraso = totretraso.AddHours(retra.Hour)
                        totretraso = totretraso.AddMinutes(retra.Minute)
                        totretraso = totretraso.AddSeconds(retra.Second)

                        totantici = totantici.AddHours(anti.Hour)
                        totantici = totantici.AddMinutes(anti.Minute)
                        totantici = totantici.AddSeconds(anti.Second)

                    Else
                        ' Any ES value other than "Entrada" is handled as an exit.
                        resta2 = DR1("hora")

                        ' When sTiempo throws, the Catch takes 24 hours minus sTiempo(resta2,
                        ' resta1). For example, if that call yields 20:30:00, resta goes from
                        ' midnight up to 24:00:00 and back down to 03:30:00.
                        Try
                            resta = sTiempo(resta1, resta2)

                        Catch ex As Exception
                            resta = ("00:00:00")
                            Dim resta5 As Date
                            resta5 = sTiempo(resta2, resta1)
                            resta = resta.AddHours(24)
                            resta = resta.AddHours(-resta5.Hour)
                            resta = resta.AddMinutes(-resta5.Minute)
                            resta = resta.AddSeconds(-resta5.Second)


                        End Try


                        ' Only the time parts of resta are added, so each pair counts for less
                        ' than one day.
                        totalhoras = totalhoras.AddHours(resta.Hour)
                        totalhoras = totalhoras.AddMinutes(resta.Minute)
                        totalhoras = totalhoras.AddSeconds(resta.Second)

                        totretraso = totretraso.AddHours(retra.Hour)
                        totretraso = totretraso.AddMinutes(retra.Minute)
                        totretraso = totretraso.AddSeconds(retra.Second)

                        totantici = totantici.AddHours(anti.Hour)
                        totantici = totantici.AddMinutes(anti.Minute)
                        totantici = totantici.AddSeconds(anti.Second)
                        ' DBCon still has DR1 open, and a MySQL connection serves only one open
                        ' reader at a time, so the insert goes through the second connection,
                        ' DBCon2.
                        If DBCon2 Is Nothing = False Then
                            DBCon2.Close()
                        End If

                        DBCon2.Open()
                        Dim COM3 As New MySqlCommand


                        COM3.CommandText = ("INSERT INTO `" & nom & "`(codusuario,usuario,fecha,entrada,salida, horas_trabajadas) values(@codusuario,@usuario,@fecha,@entrada,@salida, @horas)")
                        COM3.Parameters.AddWithValue("@codusuario", Split(.usuariosempa.Text, " - ")(0))
                        COM3.Parameters.AddWithValue("@usuario", username2)
                        COM3.Parameters.AddWithValue("@fecha", fecha2)
                        ' CStr formats each Date with the current culture, and that text is what
                        ' temporal stores for the entry, the exit and the difference.
                        COM3.Parameters.AddWithValue("@entrada", CStr(resta1))
                        COM3.Parameters.AddWithValue("@salida", CStr(resta2))
                        COM3.Parameters.AddWithValue("@horas", CStr(resta))
                        COM3.CommandType = CommandType.Text
                        COM3.Connection = DBCon2
                        COM3.ExecuteNonQuery()
                        DBCon2.Close()

                    End If

                End While

                DR1 = Nothing


                DBCon.Close()

                Dim horass As String
                Dim minuss As String
                Dim segundoss As String

                Dim horasp As String
                Dim minusp As String
                Dim segundosp As String
                Dim horast As String
                Dim minust As String
                Dim segundost As String

                horass = "0"
                horasp = "0"
                horast = "0"
                minuss = "0"
                minusp = "0"
                minust = "0"
                segundoss = "0"
                segundosp = "0"
                segundost = "0"


                ' Each total starts at the default Date, day 1 of year 1 at midnight, so every full
                ' 24 hours added shows up as one more day. Hours are rebuilt as 24 times the days
                ' since then plus Hour. For example, 30:15:00 accumulated reads as day 2, 06:15:00,
                ' giving 24 + 6 = 30.
                If totalhoras.Date <> Date.MinValue Then
                    horasp = (24 * DateDiff(DateInterval.Day, Date.MinValue, totalhoras))
                End If
                ' Int turns the string back into a number before Hour is added. While the total is
                ' still on day 1, horasp stays "0" and the result is just Hour.
                horasp = Int(horasp) + totalhoras.Hour
                ' Only one-digit values get a leading zero: 7 becomes "07", while 30 or 123 stay
                ' as they are.
                If Len(horasp) = 1 Then
                    horasp = "0" & horasp
                End If

                minusp = totalhoras.Minute

                If Len(minusp) = 1 Then
                    minusp = "0" & minusp
                End If


                segundosp = totalhoras.Second

                If Len(segundosp) = 1 Then
                    segundosp = "0" & segundosp
                End If
                horast = horasp & ":" & minusp & ":" & segundosp

                ' The retraso total goes through the same day-to-hours conversion and padding as
                ' the worked-hours total above.
                If totretraso.Date <> Date.MinValue Then
                    horass = (24 * DateDiff(DateInterval.Day, Date.MinValue, totretraso))
                End If


                horass = Int(horass) + totretraso.Hour
                If Len(horass) = 1 Then
                    horass = "0" & horass
                End If

                minuss = totretraso.Minute

                If Len(minuss) = 1 Then
                    minuss = "0" & minuss
                End If

                segundoss = totretraso.Second

                If Len(segundoss) = 1 Then
                    segundoss = "0" & segundoss
                End If


                horass = horass & ":" & minuss & ":" & segundoss

                Dim horasa As String
                Dim minusa As String
                Dim segundosa As String
                Dim horasx As String
                Dim minusx As String
                Dim segundosx As String

                horasa = "0"
                minusa = "0"
                minusx = "0"
                segundosa = "0"
                segundosx = "0"
                horasx = "0"

                ' The anticipo total is formatted the same way, into horasx.
                If totantici.Date <> Date.MinValue Then
                    horasa = (24 * DateDiff(DateInterval.Day, Date.MinValue, totantici))
                End If


                horasa = Int(horasa) + totantici.Hour


                If Len(horasa) = 1 Then
                    horasa = "0" & horasa
                End If

                minusa = totantici.Minute

                If Len(minusa) = 1 Then
                    minusa = "0" & minusa
                End If

                segundosa = totantici.Second

                If Len(segundosa) = 1 Then
                    segundosa = "0" & segundosa
                End If


                horasx = horasa & ":" & minusa & ":" & segundosa
                ' showgrid5 runs after every pair has been inserted and DBCon has been closed, so
                ' the grid shows the whole rebuilt temporal.
                showgrid5()


                ' idioma 0 writes Spanish labels and 1 English ones; any other value leaves the
                ' three labels as they were.
                Select Case idioma

                    Case 0
                        .tretraso.Text = "Total Horas Perdidas del Horario: " & horass
                        .tanticipo.Text = "Total Horas Añadidas al Horario: " & horasx

                        .thoras.Text = "Total Horas Trabajadas : " & horast
                    Case 1
                        .thoras.Text = "Total Hours Worked:" & horast
                        .tretraso.Text = "Total Hours Lost Time:" & horass
                        .tanticipo.Text = "Total Overtime:" & horasx
                End Select


                ' Only this path clears the status text; the Exit Sub taken when the fichajes
                ' query fails leaves the processing message showing.
                ToolStripStatusLabel1.Text = ""


            End With
        End With
    End Sub
    ''' <summary>
    ''' Adds the hours and minutes of h2 to the time in h1, where both are "HH:MM" text; seconds and
    ''' any further parts are ignored. For example, "20:30" plus "05:45" reaches 02:15 on the next
    ''' day, and the short time for 02:15 is returned.
    ''' </summary>
    Function SumarHoras(ByVal h1 As String, ByVal h2 As String) As String
        Dim elementos() As String = h1.Split(":")
        Dim elementos2() As String = h2.Split(":")
        ' An h1 hour above 23 or a minute above 59 makes this constructor throw. h2's counts can
        ' be any size because they are added afterwards, and non-numeric parts make Integer.Parse
        ' throw.
        Dim fecha As New DateTime(1900, 1, 1, Integer.Parse(elementos(0)), Integer.Parse(elementos(1)), 0)
        fecha = fecha.AddHours(Integer.Parse(elementos2(0)))
        fecha = fecha.AddMinutes(Integer.Parse(elementos2(1)))
        ' The date part is dropped, so sums past midnight wrap around, and the format follows the
        ' current culture.
        Return fecha.ToShortTimeString
    End Function

    ''' <summary>
    ''' Loads every row of temporal into a DataSet and binds the first table's DefaultView to
    ''' fichemp.DataGrid4. If the fill fails, the error goes to this form's ListBox1 and no new
    ''' source is bound.
    ''' </summary>
    Private Sub showgrid5()

        With fichemp
            Dim noofrow As Integer
            Dim DS As DataSet
            Dim DA As MySqlDataAdapter
            Dim COM As New MySqlCommand

            If DBCon Is Nothing = False Then
                DBCon.Close()
            End If

            DBCon.Open()
            COM.Connection = DBCon

            COM.CommandText = "SELECT * FROM temporal"
            COM.CommandType = CommandType.Text

            COM.Connection = DBCon
            DA = New MySqlDataAdapter(COM)
            DS = New DataSet
            Try
                DA.Fill(DS)
                .DataGrid4.DataSource = DS.Tables(0).DefaultView
            Catch ex As Exception
                ListBox1.Items.Add("Error " & Err.Description)

            End Try

            DBCon.Close()

            Dim DR1 As IDataReader
            Dim COM1 As New MySqlCommand

            If DBCon Is Nothing = False Then
                DBCon.Close()
            End If

            DBCon.Open()
            COM1.Connection = DBCon

            COM1.CommandText = ("SELECT * FROM  temporal ")

            COM1.CommandType = CommandType.Text

            Try
                DR1 = COM1.ExecuteReader
            Catch ex As Exception
                ListBox1.Items.Add("Error " & Err.Description)
                Exit Sub
            End Try

            ' RowCount reflects the rows bound to DataGrid4 just above.
            noofrow = .DataGrid4.RowCount

            DBCon.Close()


        End With
    End Sub
End Class
