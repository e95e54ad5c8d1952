' Keeps departments and sections in MySQL and records clock punches and incidences for identified
' users. It lives in the partial Form1 class, which owns the shared DBCon and DBCon2 connections.
' Each database method closes the shared connection before opening it, because ADO.NET throws when
' Open is called on a connection that is already open, and on its normal path it closes the
' connection again after its command. After a department insert or update, the grid, department
' list and next-id helpers are called in turn. The menu handlers set the shared tipo field before
' calling UserIdentify; anotar_fichaje reads tipo to choose between writing nothing, a punch row
' or an incidence row.
Imports System.Windows.Forms, MySql.Data.MySqlClient, MySql.Data, System.Data.SqlClient
Imports System.Threading, System.Globalization, System.Resources
Imports System, Microsoft.Win32
Imports System.io
Imports System.Web.Security
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads every department row into departamentos.DataGrid2 through a DataSet, so the grid shows
    ''' the table as it is after the latest insert or update.
    ''' </summary>
    Private Sub showgrid2()

        Dim DBCommand As MySqlCommand = New MySqlCommand()

        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If

        DBCon.Open()
        DBCommand.Connection = DBCon
        DBCommand.CommandText = "SELECT * FROM Departamentos"
        DBCommand.CommandType = CommandType.Text
        DBCommand.Connection = DBCon
        Dim DBAdapter As New MySqlDataAdapter(DBCommand)
        Dim DBDataSet As New DataSet

        DBAdapter.Fill(DBDataSet)
        ' Binding to the DefaultView of the one table that Fill created lets the grid sort and
        ' filter without another query.
        departamentos.DataGrid2.DataSource = DBDataSet.Tables(0).DefaultView

        DBCon.Close()
    End Sub

    ''' <summary>
    ''' Shows the sections of the department chosen in secciones.depsec; if the fill throws, it logs
    ''' a hint in the current language instead of changing the grid.
    ''' </summary>
    Public Sub showgrid3()

        Dim DBCommand As MySqlCommand = New MySqlCommand()

        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If

        DBCon.Open()
        DBCommand.Connection = DBCon
        ' The combo's SelectedIndex is compared directly with ndepartamento, so the item order
        ' must match the department numbers: choosing the third item (index 2) lists the rows
        ' where ndepartamento = 2, and with nothing chosen (-1) the grid comes out empty.
        DBCommand.CommandText = "SELECT * FROM secciones where ndepartamento = " & secciones.depsec.SelectedIndex
        DBCommand.CommandType = CommandType.Text
        DBCommand.Connection = DBCon
        Dim DBAdapter As New MySqlDataAdapter(DBCommand)
        Dim DBDataSet As New DataSet
        Try
            DBAdapter.Fill(DBDataSet)
            secciones.DataGrid3.DataSource = DBDataSet.Tables(0).DefaultView
        Catch
            ' Only idioma values 0 and 1 produce a message; any other value adds nothing.
            Select Case idioma
                Case 0
                    ListBox1.Items.Add("Por favor primero inserte Departamentos y Secciones")
                Case 1
                    ListBox1.Items.Add("Please insert the first departments and sections")
            End Select
        End Try
        DBCon.Close()

    End Sub

    ''' <summary>
    ''' Proposes the next department code by reading every department and adding one to the id of
    ''' the last row the reader returns.
    ''' </summary>
    Public Sub ultid2()

        Dim Y As Integer
        Dim DBReader As MySqlDataReader
        Dim DBCommand As MySqlCommand = New MySqlCommand()

        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        DBCommand.Connection = DBCon
        DBCommand.CommandText = "SELECT * FROM departamentos"
        Try

            DBReader = DBCommand.ExecuteReader

        Catch
            ListBox1.Items.Add("Error")
            Exit Sub
        End Try

        ' There is no ORDER BY, so Y ends as the id of whichever row comes last, not necessarily
        ' the largest one; Val turns a non-numeric id into 0.
        While DBReader.Read()
            Y = Val(DBReader.Item("id"))
        End While

        DBReader.Close()
        DBReader = Nothing
        DBCon.Close()
        ' Example: rows with ids 1, 2 and 5 arriving in that order give 6. An empty table leaves Y
        ' at 0 and shows 1.
        departamentos.coddepartamento.Text = Y + 1
    End Sub
    ''' <summary>
    ''' Inserts a department from descdepartamento and then refreshes the grid, the department list
    ''' and the proposed next code, so the screen shows the new row straight away.
    ''' </summary>
    Public Sub nuevodepartamento()
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        Dim ORD As New MySqlCommand()

        ' The id column is not supplied, so the database assigns it, and ultid2 afterwards reads
        ' it back to propose the next code.
        ORD.CommandText = "INSERT INTO departamentos (descripcion) values(@descripcion)"
        ORD.Parameters.AddWithValue("@descripcion", departamentos.descdepartamento.Text)
        ORD.CommandType = CommandType.Text
        ORD.Connection = DBCon
        ORD.ExecuteNonQuery()

        DBCon.Close()

        showgrid2()
        llenardepartamentos()
        ultid2()

    End Sub
    ''' <summary>
    ''' Inserts a section under the department chosen in depsec. Unlike nuevodepartamento, it
    ''' refreshes nothing afterwards.
    ''' </summary>
    Public Sub nuevaseccion()
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        Dim ORD As New MySqlCommand()

        ORD.CommandText = "INSERT INTO secciones (ndepartamento, seccion) values(@ndepartamento, @seccion)"
        ' As in showgrid3, the list position is the department number, sent as a string.
        ORD.Parameters.AddWithValue("@ndepartamento", CStr(secciones.depsec.SelectedIndex))
        ORD.Parameters.AddWithValue("@seccion", secciones.descseccion.Text)
        ORD.CommandType = CommandType.Text
        ORD.Connection = DBCon
        ORD.ExecuteNonQuery()

        DBCon.Close()

    End Sub
    ''' <summary>
    ''' Saves edits to an existing section, matched by the id text in codseccionn, and then disables
    ''' the save button until another edit enables it.
    ''' </summary>
    Public Sub guardardseccion()
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        Dim ORD As New MySqlCommand()
        ORD.CommandText = "update secciones set seccion= @seccion, ndepartamento= @ndepartamento Where ID = @id"
        ORD.Parameters.AddWithValue("@seccion", secciones.descseccionn.Text)
        ' The department is again taken from the combo position, here from the edit combo depsecn.
        ORD.Parameters.AddWithValue("@ndepartamento", CStr(secciones.depsecn.SelectedIndex))
        ORD.Parameters.AddWithValue("@id", secciones.codseccionn.Text)
        ORD.CommandType = CommandType.Text
        ORD.Connection = DBCon
        ORD.ExecuteNonQuery()

        DBCon.Close()
        secciones.guarsec.Enabled = False

    End Sub

    ''' <summary>
    ''' Saves the edited description of the department whose code is in coddepartamenton, then
    ''' reloads the edit fields and the grid and disables the save button.
    ''' </summary>
    Public Sub guardardepartamento()

        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        Dim ORD As New MySqlCommand()
        ORD.CommandText = "update departamentos set descripcion= @descripcion Where ID = @id"
        ORD.Parameters.AddWithValue("@descripcion", departamentos.descdepartamenton.Text)
        ORD.Parameters.AddWithValue("@id", departamentos.coddepartamenton.Text)
        ORD.CommandType = CommandType.Text
        ORD.Connection = DBCon
        ORD.ExecuteNonQuery()

        DBCon.Close()
        ' SHOWDATA2 runs before showgrid2; each opens and closes DBCon itself, so they run one
        ' after the other rather than together.
        SHOWDATA2()
        showgrid2()
        departamentos.guardep.Enabled = False

    End Sub
    ''' <summary>
    ''' Resets the horarioALTA combo to a single prompt in the current language, then fills the
    ''' department edit fields from the departments table.
    ''' </summary>
    Private Sub SHOWDATA2()
        altausuario.horarioALTA.Items.Clear()
        Select Case idioma
            Case 0
                altausuario.horarioALTA.Items.Add("Escoja Seccion")
            Case 1
                altausuario.horarioALTA.Items.Add("Select Section")
        End Select
        ' Index 0 selects the prompt item that was just added.
        altausuario.horarioALTA.SelectedIndex = 0
        Dim DBReader As IDataReader
        Dim DBCommand As MySqlCommand = New MySqlCommand()


        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If

        DBCon.Open()
        DBCommand.Connection = DBCon
        DBCommand.CommandText = "SELECT * FROM Departamentos"
        DBCommand.CommandType = CommandType.Text

        Try
            DBReader = DBCommand.ExecuteReader
        Catch
            ListBox1.Items.Add("Error " & Err.Description)
            Exit Sub
        End Try

        ' Each row overwrites both text boxes, so after the loop they hold the code and
        ' description of the last row returned.
        While DBReader.Read()
            departamentos.coddepartamenton.Text = DBReader.Item("id")
            departamentos.descdepartamenton.Text = DBReader.Item("descripcion")
        End While
        DBReader = Nothing
        DBCon.Close()

    End Sub

    ''' <summary>
    ''' Same next-code logic as ultid2, applied to secciones: the last id returned plus one, or 1
    ''' when the table is empty.
    ''' </summary>
    Public Sub ultid3()

        Dim Y As Integer
        Dim DBReader As MySqlDataReader
        Dim DBCommand As MySqlCommand = New MySqlCommand()

        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        DBCommand.Connection = DBCon
        DBCommand.CommandText = "SELECT * FROM secciones"
        Try

            DBReader = DBCommand.ExecuteReader

        Catch
            ListBox1.Items.Add("Error")
            Exit Sub
        End Try

        While DBReader.Read()

            Y = Val(DBReader.Item("id"))

        End While

        DBReader.Close()
        DBReader = Nothing
        DBCon.Close()

        secciones.codseccion.Text = Y + 1
    End Sub

    ''' <summary>
    ''' The department list and next section code are prepared before ShowDialog, which blocks until
    ''' the sections dialog closes.
    ''' </summary>
    Private Sub SeccionesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeccionesToolStripMenuItem.Click
        llenardepartamentos()
        ultid3()
        secciones.ShowDialog()
    End Sub

    ''' <summary>
    ''' Puts the form in check-only mode: anotar_fichaje returns at once when tipo is "Comprobando",
    ''' so identification writes nothing.
    ''' </summary>
    Private Sub ComprobacionDeHuellasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComprobacionDeHuellasToolStripMenuItem.Click
        textcompro.Text = ""
        tipo = "Comprobando"
        Dim result As String
        Dim huella As String = Nothing
        result = UserIdentify(huella)
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Hides the GroupBox1 panel.
    ''' </summary>
    Private Sub ok_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        GroupBox1.Visible = False
    End Sub

    ''' <summary>
    ''' Formats the time between two instants as hours:minutes:seconds. Integer division (\) binds
    ''' tighter than Mod, so hours wrap at 24. Example: 3725 seconds gives 1, 2 and 5, shown as " 1:
    ''' 2: 5", because Str adds a leading space to non-negative numbers and nothing pads with zeros.
    ''' </summary>
    Public Function sTiempo(ByVal dInicio As DateTime, ByVal dFin As DateTime) As String

        Dim sTmp As String

        sTmp = Str(DateDiff("s", dInicio, dFin) \ 3600 Mod 24) + ":" 'Horas
        sTmp += Str(DateDiff("s", dInicio, dFin) \ 60 Mod 60) + ":" 'Minutos
        sTmp += Str(DateDiff("s", dInicio, dFin) Mod 60) 'Segundos

        Return sTmp
    End Function
    ''' <summary>
    ''' Records a punch or an incidence for user id x; soft is stored as the action of a punch. The
    ''' shared tipo field picks the path, and the user's df flag picks entry or exit.
    ''' </summary>
    Private Sub anotar_fichaje(ByVal x As String, ByVal soft As String)
        Dim descripcion As String
        Dim sentido As String
        Dim dReader3 As MySqlDataReader
        Dim DBreader As IDataReader
        Dim DBreader2 As IDataReader
        Dim DBcommand2 As New MySqlCommand
        Dim DBCommand3 As New MySqlCommand
        Dim dfsat As String


        If tipo = "Comprobando" Then
            Exit Sub

        Else
            Dim fecha2 As String
            ' In a .NET custom format the slashes are replaced by the current culture's date
            ' separator.
            fecha2 = Format(Now.Date, "yyyy/MM/dd")
            ' The time is captured once, so the punch or incidence rows written below all carry
            ' the same moment.
            Dim horaFichaje As DateTime = Now.TimeOfDay.ToString()

            Dim DBCommand As MySqlCommand = New MySqlCommand()

            If Not DBCon Is Nothing Then
                DBCon.Close()
            End If

            DBCon.Open()
            DBCommand.Connection = DBCon
            DBCommand.CommandText = "SELECT * FROM usuarios where id = @id;"
            DBCommand.Parameters.AddWithValue("@id", x)
            DBCommand.CommandType = CommandType.Text

            Try
                DBreader = DBCommand.ExecuteReader
            Catch
                ListBox1.Items.Add("Error " & Err.Description)
                Exit Sub
            End Try

            ' DBCon is busy with the open reader, so the df update runs on the second connection
            ' DBCon2.
            While DBreader.Read()
                If Not DBCon2 Is Nothing Then
                    DBCon2.Close()
                End If
                DBCon2.Open()
                dfsat = DBreader.Item("df")
                ' A user marked "d" is recorded as leaving and flipped to "f"; one marked "f" is
                ' recorded as entering and flipped to "d". Consecutive punches therefore
                ' alternate. Any other value, or an unknown id, leaves sentido unset.
                If dfsat = "d" Then

                    sentido = "Salida"

                    Dim ORD As New MySqlCommand()

                    ORD.CommandText = "update usuarios set DF= 'f' Where ID = @id"
                    ORD.Parameters.AddWithValue("@id", x)
                    ORD.CommandType = CommandType.Text
                    ORD.Connection = DBCon2
                    ORD.ExecuteNonQuery()
                    Estado = "Salida"

                End If

                ' dfsat is a local copy read before the update, so after the first branch runs
                ' this test still sees the old value and does not undo it.
                If dfsat = "f" Then
                    sentido = "Entrada"
                    Dim ORD As New MySqlCommand()

                    ORD.CommandText = "update usuarios set DF= 'd' Where ID = @id"
                    ORD.Parameters.AddWithValue("@id", x)
                    ORD.CommandType = CommandType.Text
                    ORD.Connection = DBCon2
                    ORD.ExecuteNonQuery()
                    Estado = "Entrada"
                End If
                DBCon2.Close()

            End While
            DBreader.Close()
            DBreader = Nothing
            DBCon.Close()
            ' The empty Then branch means incidence mode skips the punch insert and falls through
            ' to the incidence handling below.
            If tipo = "Incidencia" Then
            Else

                If Not DBCon Is Nothing Then
                    DBCon.Close()
                End If
                DBCon.Open()
                Dim ORD As New MySqlCommand()
                ' Stores one punch row with the user code, the name shown in textcompro2, the
                ' date, the time, the action passed in and the Entrada/Salida direction.
                ORD.CommandText = "INSERT INTO fichajes(codusuario,usuario, fecha,hora,accion,ES) values(@codusuario,@usuario,@fecha,@hora,@accion,@es)"
                ORD.Parameters.AddWithValue("@codusuario", x)
                ORD.Parameters.AddWithValue("@usuario", textcompro2.Text)
                ORD.Parameters.AddWithValue("@fecha", fecha2)
                ORD.Parameters.AddWithValue("@hora", CStr(horaFichaje))
                ORD.Parameters.AddWithValue("@accion", soft)
                ORD.Parameters.AddWithValue("@es", sentido)
                ORD.CommandType = CommandType.Text
                ORD.Connection = DBCon
                ORD.ExecuteNonQuery()

                DBCon.Close()
                Select Case idioma
                    Case 0
                        ' The status text uses the accion control's text, not the soft argument
                        ' that was stored.
                        ToolStripStatusLabel1.Text = "Ultimo registro " & accion.Text & " " & textcompro2.Text & " a las " & Now.ToString
                    Case 1
                        ToolStripStatusLabel1.Text = "Last Record " & accion.Text & " " & textcompro2.Text & " at " & Now.ToString
                End Select
                ' The balloon text is always in Spanish, whatever idioma holds; it shows for 1000
                ' ms.
                NotifyIcon1.BalloonTipTitle = "DCP Retail - Fichaje"
                NotifyIcon1.BalloonTipText = "Ultimo registro " & accion.Text & " " & textcompro2.Text & " a las " & Now.ToString
                NotifyIcon1.ShowBalloonTip(1000)
                ' Returning here keeps a punch from also reaching the incidence code.
                Exit Sub
            End If

            If Not DBCon2 Is Nothing Then
                DBCon2.Close()
            End If

            DBCon2.Open()

            DBcommand2.Connection = DBCon2


            ' Looks up the name of incidence type inci; if several rows match, the last one read
            ' wins, and if none match, descripcion stays unset.
            DBcommand2.CommandText = "SELECT * FROM tipos_incidencia where id = '" & inci & "';"
            DBcommand2.CommandType = CommandType.Text

            Try
                dReader3 = DBcommand2.ExecuteReader
            Catch
                ListBox1.Items.Add("Error")
                Exit Sub
            End Try

            While dReader3.Read()
                descripcion = dReader3.Item("descripcion")
            End While

            dReader3.Close()
            dReader3 = Nothing

            DBCon2.Close()
            If Not DBCon Is Nothing Then
                DBCon.Close()
            End If

            DBCon.Open()
            DBCommand3.Connection = DBCon

            ' Fetches this user's incidences of the same type, to decide whether this punch opens
            ' a new one or closes the open one.
            DBCommand3.CommandText = "SELECT * FROM incidencias where codusuario = @codusuario and incidencia = " & inci
            DBCommand3.Parameters.AddWithValue("@codusuario", x)
            DBCommand3.CommandType = CommandType.Text

            Dim Codincidencia As Integer
            Dim Hora_Inicia As String
            Dim Hora_Finalizada As String

            Try
                DBreader2 = DBCommand3.ExecuteReader
            Catch
                ListBox1.Items.Add("Error " & Err.Description)
                Exit Sub
            End Try

            ' Only the last row returned survives the loop; with no rows, Hora_Inicia stays
            ' Nothing, which VB treats as equal to "".
            While DBreader2.Read()
                Hora_Inicia = ""
                Hora_Finalizada = Nothing
                Codincidencia = DBreader2.Item("id")
                Hora_Inicia = DBreader2.Item("Hora_Inicio")
                ' A NULL Hora_final cannot be converted to String, so the exception is swallowed
                ' and Hora_Finalizada stays Nothing, marking the incidence as still open.
                Try
                    Hora_Finalizada = DBreader2.Item("Hora_final")
                Catch
                End Try
            End While
            DBreader2.Close()
            DBCon.Close()
            DBreader2 = Nothing

            ' No earlier incidence of this type for the user: a new one is inserted with only its
            ' start time.
            If Hora_Inicia = "" Then

                If Not DBCon Is Nothing Then
                    DBCon.Close()
                End If
                DBCon.Open()
                Dim ORD As New MySqlCommand()
                ORD.CommandText = "INSERT INTO incidencias(codusuario,usuario, fecha,hora_inicio,incidencia,nombre_incidencia) values(@codusuario,@usuario,@fecha,@hora_inicio,@incidencia,@nombre_incidencia)"
                ORD.Parameters.AddWithValue("@codusuario", x)
                ORD.Parameters.AddWithValue("@usuario", textcompro2.Text)
                ORD.Parameters.AddWithValue("@fecha", fecha2)
                ORD.Parameters.AddWithValue("@hora_inicio", CStr(horaFichaje))
                ORD.Parameters.AddWithValue("@incidencia", CStr(inci))
                ORD.Parameters.AddWithValue("@nombre_incidencia", descripcion)
                ORD.CommandType = CommandType.Text
                ORD.Connection = DBCon
                ORD.ExecuteNonQuery()

                DBCon.Close()
                inciden = "Inicio"
                Select Case idioma
                    Case 0
                        ToolStripStatusLabel1.Text = "Ultima incidencia Nº " & inci & " - " & descripcion & " Estado " & inciden & " " & textcompro2.Text & " a las " & Now.ToString
                    Case 1

                        ToolStripStatusLabel1.Text = "Last Incidence   " & inci & " - " & descripcion & " Estado " & inciden & " " & textcompro2.Text & " at " & Now.ToString
                End Select
                NotifyIcon1.BalloonTipTitle = "DCP Retail - Incidencia"
                NotifyIcon1.BalloonTipText = "Ultima incidencia Nº " & inci & " - " & descripcion & " Estado " & inciden & " " & textcompro2.Text & " a las " & Now.ToString
                NotifyIcon1.ShowBalloonTip(1000)
            ElseIf Hora_Finalizada = Nothing Then

                ' The last incidence has no end time, so this punch closes it. Example: for type
                ' 3, the first punch inserts a start, the second fills hora_final on that row, and
                ' a third starts a new row.
                If Not DBCon Is Nothing Then
                    DBCon.Close()
                End If

                DBCon.Open()
                Dim ORD As New MySqlCommand()

                ' Only hora_final is written; the row is found by the id kept from the last row
                ' read above.
                ORD.CommandText = "update incidencias set hora_final= '" & horaFichaje & "' Where ID = '" & Codincidencia & "'"
                ORD.CommandType = CommandType.Text
                ORD.Connection = DBCon
                ORD.ExecuteNonQuery()

                DBCon.Close()
                inciden = "Fin"
                Select Case idioma
                    Case 0
                        ToolStripStatusLabel1.Text = "Ultima incidencia Nº " & inci & " - " & descripcion & " Estado " & inciden & " " & textcompro2.Text & " a las " & Now.ToString
                    Case 1
                        ToolStripStatusLabel1.Text = "Last Incidence   " & inci & " - " & descripcion & " Estado " & inciden & " " & textcompro2.Text & " at " & Now.ToString
                End Select

                NotifyIcon1.BalloonTipTitle = "DCP Retail - Incidencia"
                NotifyIcon1.BalloonTipText = "Ultima incidencia Nº " & inci & " - " & descripcion & " Estado " & inciden & " " & textcompro2.Text & " a las " & Now.ToString
                NotifyIcon1.ShowBalloonTip(1000)
            Else

                ' The last incidence is already closed, so a fresh one is started, exactly as in
                ' the first branch.
                If Not DBCon Is Nothing Then
                    DBCon.Close()
                End If
                DBCon.Open()
                Dim ORD As New MySqlCommand()
                ORD.CommandText = "INSERT INTO incidencias(codusuario,usuario, fecha,hora_inicio,incidencia,nombre_incidencia) values(@codusuario,@usuario,@fecha,@hora_inicio,@incidencia,@nombre_incidencia)"
                ORD.Parameters.AddWithValue("@codusuario", x)
                ORD.Parameters.AddWithValue("@usuario", textcompro2.Text)
                ORD.Parameters.AddWithValue("@fecha", fecha2)
                ORD.Parameters.AddWithValue("@hora_inicio", CStr(horaFichaje))
                ORD.Parameters.AddWithValue("@incidencia", CStr(inci))
                ORD.Parameters.AddWithValue("@nombre_incidencia", descripcion)
                ORD.CommandType = CommandType.Text
                ORD.Connection = DBCon
                ORD.ExecuteNonQuery()

                DBCon.Close()
                inciden = "Inicio"
                Select Case idioma
                    Case 0
                        ' This status text leaves out the incidence name, while the balloon below
                        ' includes it.
                        ToolStripStatusLabel1.Text = "Ultima incidencia Nº " & inci & " Estado " & inciden & " " & textcompro2.Text & " a las " & Now.ToString
                    Case 1
                        ToolStripStatusLabel1.Text = "Last Incidence   " & inci & " Estado " & inciden & " " & textcompro2.Text & " at " & Now.ToString
                End Select
                NotifyIcon1.BalloonTipTitle = "DCP Retail - Incidencia"
                NotifyIcon1.BalloonTipText = "Ultima incidencia Nº " & inci & " - " & descripcion & " Estado " & inciden & " " & textcompro2.Text & " a las " & Now.ToString
                NotifyIcon1.ShowBalloonTip(1000)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Puts the form in punch mode before identification, so anotar_fichaje will write a fichajes
    ''' row.
    ''' </summary>
    Private Sub FicharToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FicharToolStripMenuItem.Click
        textcompro.Text = ""
        tipo = "Fichaje"
        Dim result As String
        Dim huella As String = Nothing
        result = UserIdentify(huella)

    End Sub
    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click

    End Sub

    ''' <summary>
    ''' Fills the incidence list before opening the modal listinci dialog.
    ''' </summary>
    Private Sub RegistrarIncidenciaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistrarIncidenciaToolStripMenuItem.Click
        llenarincidencias()
        listinci.ShowDialog()

    End Sub
End Class
