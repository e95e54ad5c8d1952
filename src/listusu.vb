' Shows and edits the users stored in the MySQL `usuarios` table. Clicking a row of DataGrid1
' takes the ID from its first cell, queries that user through the shared connection Form1.DBCon
' and copies the columns into the detail controls. The modi button unlocks the editable fields and
' enables guar and Button2. guar hands the save to Form1.guardarlistusuarios and relocks the
' fields. Button2 deletes the loaded user by the ID held in cod after a Yes/No prompt, then
' relocks. Every database step closes Form1.DBCon before opening it, so all handlers share one
' connection through that close-then-open order, and Button5 passes the grid to Form1.Exportar.
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms
Imports System.Data

''' <summary>
''' Keeps no fields of its own: the loaded user lives in the controls, and cod.Text holds the ID
''' that Button2_Click deletes, so whichever grid handler ran last decides what a delete targets.
''' </summary>
Public Class listusu
    ''' <summary>
    ''' Switches the form into edit mode. Only the controls listed here are unlocked; falta,
    ''' ntarj_mifare, u_sim, p_sim, min_max, CheckBox2 and ap1 to ap16 are not touched, so they keep
    ''' whatever Enabled state they already had.
    ''' </summary>
    Private Sub modi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modi.Click

        nombre.Enabled = True
        apellidos.Enabled = True
        telefono.Enabled = True
        email.Enabled = True
        ANACIMIENTO.Enabled = True
        CARGO.Enabled = True
        INFOEXTRA.Enabled = True
        departamento.Enabled = True
        horario.Enabled = True
        Activo.Enabled = True
        seccion.Enabled = True
        guar.Enabled = True
        ' Disabling modi while enabling guar and Button2 makes save and delete available only in
        ' edit mode; guar_Click and Button2_Click reverse exactly these three buttons.
        modi.Enabled = False
        Button2.Enabled = True

    End Sub

    ''' <summary>
    ''' Leaves edit mode after handing the save to Form1.guardarlistusuarios. That call receives
    ''' nothing from this form, and nothing here checks what it did.
    ''' </summary>
    Private Sub guar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles guar.Click
        Form1.guardarlistusuarios()

        ' The condition is constant, so the relock runs whenever the save call returns normally;
        ' if the call throws, this block is skipped and the fields stay editable.
        If (True) Then
            nombre.Enabled = False
            telefono.Enabled = False
            apellidos.Enabled = False
            seccion.Enabled = False
            email.Enabled = False
            ' falta is disabled here although modi_Click never enables it, so the fechaalta value
            ' stays read-only in both modes.
            falta.Enabled = False
            ANACIMIENTO.Enabled = False
            CARGO.Enabled = False
            INFOEXTRA.Enabled = False
            departamento.Enabled = False
            horario.Enabled = False
            Activo.Enabled = False
            modi.Enabled = True
            guar.Enabled = False

            Button2.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Loads one user from the clicked row into the basic fields and the three combo boxes. It has
    ''' no Handles clause; CellClick is bound to DataGrid1_CellClick1 further down. The controls are
    ''' not cleared first, so a column that fails to load leaves the previous user's value on
    ''' screen.
    ''' </summary>
    Private Sub DataGrid1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)


        ' Clicks on the column header arrive with RowIndex -1, and the empty branch ignores them.
        If e.RowIndex < 0 Then


        Else
            ' The first column's value is taken as the user ID; reordering the grid's columns
            ' would change what gets looked up.
            Dim codigo As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value


            ' Closing before opening keeps Open from throwing when an earlier handler left the
            ' shared connection open.
            If (Not Form1.DBCon Is Nothing) Then Form1.DBCon.Close()

            Form1.DBCon.Open()

            Dim DBCmd As New MySqlCommand()
            Dim DBReader As System.Data.IDataReader
            DBCmd.Connection = Form1.DBCon

            DBCmd.CommandText = "SELECT * FROM `usuarios` WHERE `ID`=@id;"
            ' Str reserves a leading space for the sign, so an ID of 42 is sent as " 42"; the
            ' match then depends on the server comparing that string with the ID column.
            DBCmd.Parameters.AddWithValue("@id", Str(codigo))
            DBCmd.CommandType = System.Data.CommandType.Text
            DBReader = DBCmd.ExecuteReader()

            While (DBReader.Read())
                cod.Text = CType(DBReader("id"), String)
                nombre.Text = CType(DBReader("nombre"), String)
                Try
                    ' CType to String throws on a NULL column, so the empty Catch leaves apellidos
                    ' as it was when APELLIDOS is NULL.
                    apellidos.Text = CType(DBReader("APELLIDOS"), String)
                Catch
                End Try
                ' Concatenating with an empty string turns a NULL column into an empty string
                ' instead of throwing, which is why these fields need no Try.
                telefono.Text = DBReader("telefono") & ""
                email.Text = DBReader("email") & ""
                falta.Text = DBReader("fechaalta") & ""
                CARGO.Text = DBReader("CARGO") & ""
                ANACIMIENTO.Text = DBReader("ANACIMIENTO") & ""
                INFOEXTRA.Text = DBReader("INFOEXTRA") & ""
                ' The stored number is used directly as a list position: 0 selects the first item
                ' and -1 clears the selection. A value past the last item throws, as does a NULL.
                horario.SelectedIndex = CType(DBReader("HORARIO"), Int32)
                departamento.SelectedIndex = CType(DBReader("DEPARTAMENTO"), Int32)
                seccion.SelectedIndex = CType(DBReader("seccion"), Int32)

                ' Only 1 checks Activo; 0, 2 or any other number leaves it unchecked.
                Dim activo_rec As Integer = CType(DBReader("activo"), Int32)
                If activo_rec = 1 Then
                    Activo.Checked = True
                Else
                    Activo.Checked = False
                End If
                ' Returns right after the first row is shown. The Close after the loop is
                ' therefore reached only when no row matched, and the next load's
                ' close-before-open reopens the connection.
                Exit Sub
            End While

            Form1.DBCon.Close()
        End If

    End Sub

    ''' <summary>
    ''' Same lookup and field mapping as DataGrid1_CellClick, written for content clicks. It also
    ''' has no Handles clause; CellContentClick is bound to DataGrid1_CellContentClick_1.
    ''' </summary>
    Private Sub DataGrid1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)


        ' A negative RowIndex means the header was clicked, so no query runs.
        If e.RowIndex < 0 Then


        Else
            Dim codigo As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value


            ' Every loader shares Form1.DBCon, so this Close ends whatever a previous load left
            ' open before the new Open.
            If (Not Form1.DBCon Is Nothing) Then Form1.DBCon.Close()

            Form1.DBCon.Open()

            Dim DBCmd As New MySqlCommand()
            Dim DBReader As System.Data.IDataReader
            DBCmd.Connection = Form1.DBCon

            DBCmd.CommandText = "SELECT * FROM `usuarios` WHERE `ID`=@id;"
            ' The ID travels through Str as in the other loaders, with the same leading space in
            ' front of positive numbers.
            DBCmd.Parameters.AddWithValue("@id", Str(codigo))
            DBCmd.CommandType = System.Data.CommandType.Text
            DBReader = DBCmd.ExecuteReader()

            While (DBReader.Read())
                cod.Text = CType(DBReader("id"), String)
                nombre.Text = CType(DBReader("nombre"), String)
                Try
                    apellidos.Text = CType(DBReader("APELLIDOS"), String)
                Catch
                End Try
                telefono.Text = DBReader("telefono") & ""
                email.Text = DBReader("email") & ""
                falta.Text = DBReader("fechaalta") & ""
                CARGO.Text = DBReader("CARGO") & ""
                ANACIMIENTO.Text = DBReader("ANACIMIENTO") & ""
                INFOEXTRA.Text = DBReader("INFOEXTRA") & ""
                ' horario, departamento and seccion take their SelectedIndex straight from stored
                ' integers, so the order of items in each combo box must match the numbers saved
                ' in the table.
                horario.SelectedIndex = CType(DBReader("HORARIO"), Int32)
                departamento.SelectedIndex = CType(DBReader("DEPARTAMENTO"), Int32)
                seccion.SelectedIndex = CType(DBReader("seccion"), Int32)

                Dim activo_rec As Integer = CType(DBReader("activo"), Int32)
                If activo_rec = 1 Then
                    Activo.Checked = True
                Else
                    Activo.Checked = False
                End If
                ' Stops at the first row, so only one user is ever shown even if several rows
                ' share the ID.
                Exit Sub
            End While

            Form1.DBCon.Close()
        End If

    End Sub

    ''' <summary>
    ''' Double-click variant of the same loader, with no Handles clause; CellContentDoubleClick is
    ''' bound to DataGrid1_CellContentDoubleClick1.
    ''' </summary>
    Private Sub DataGrid1_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)


        If e.RowIndex < 0 Then


        Else
            ' Reads the key from column 0 of the double-clicked row.
            Dim codigo As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value


            If (Not Form1.DBCon Is Nothing) Then Form1.DBCon.Close()

            Form1.DBCon.Open()

            Dim DBCmd As New MySqlCommand()
            Dim DBReader As System.Data.IDataReader
            DBCmd.Connection = Form1.DBCon

            DBCmd.CommandText = "SELECT * FROM `usuarios` WHERE `ID`=@id;"
            DBCmd.Parameters.AddWithValue("@id", Str(codigo))
            DBCmd.CommandType = System.Data.CommandType.Text
            ' ExecuteReader keeps the connection busy until the reader is closed; the next
            ' handler's Close at the top of its body is what releases it.
            DBReader = DBCmd.ExecuteReader()

            While (DBReader.Read())
                cod.Text = CType(DBReader("id"), String)
                nombre.Text = CType(DBReader("nombre"), String)
                Try
                    apellidos.Text = CType(DBReader("APELLIDOS"), String)
                Catch
                End Try
                ' telefono, email, fechaalta, CARGO, ANACIMIENTO and INFOEXTRA all map NULL to an
                ' empty string through the concatenation.
                telefono.Text = DBReader("telefono") & ""
                email.Text = DBReader("email") & ""
                falta.Text = DBReader("fechaalta") & ""
                CARGO.Text = DBReader("CARGO") & ""
                ANACIMIENTO.Text = DBReader("ANACIMIENTO") & ""
                INFOEXTRA.Text = DBReader("INFOEXTRA") & ""
                horario.SelectedIndex = CType(DBReader("HORARIO"), Int32)
                departamento.SelectedIndex = CType(DBReader("DEPARTAMENTO"), Int32)
                seccion.SelectedIndex = CType(DBReader("seccion"), Int32)

                ' A NULL in activo makes the Int32 conversion throw, which ends the handler here.
                Dim activo_rec As Integer = CType(DBReader("activo"), Int32)
                If activo_rec = 1 Then
                    Activo.Checked = True
                Else
                    Activo.Checked = False
                End If
                Exit Sub
            End While

            Form1.DBCon.Close()
        End If

    End Sub

    ''' <summary>
    ''' Close on a form shown with ShowDialog keeps the instance alive rather than disposing it
    ''' (Hide would leave Form1 disabled under Mono). Showing it again brings back the last loaded
    ''' user and the same lock state.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Fourth copy of the basic loader, for cell double clicks, with no Handles clause;
    ''' CellDoubleClick is bound to DataGrid1_CellDoubleClick1.
    ''' </summary>
    Private Sub DataGrid1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)


        If e.RowIndex < 0 Then


        Else
            Dim codigo As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value


            If (Not Form1.DBCon Is Nothing) Then Form1.DBCon.Close()

            Form1.DBCon.Open()

            Dim DBCmd As New MySqlCommand()
            Dim DBReader As System.Data.IDataReader
            DBCmd.Connection = Form1.DBCon

            DBCmd.CommandText = "SELECT * FROM `usuarios` WHERE `ID`=@id;"
            ' As in the other loaders, the parameter is the Str form of the cell value, not the
            ' cell value itself.
            DBCmd.Parameters.AddWithValue("@id", Str(codigo))
            DBCmd.CommandType = System.Data.CommandType.Text
            DBReader = DBCmd.ExecuteReader()

            While (DBReader.Read())
                cod.Text = CType(DBReader("id"), String)
                nombre.Text = CType(DBReader("nombre"), String)
                Try
                    apellidos.Text = CType(DBReader("APELLIDOS"), String)
                Catch
                End Try
                telefono.Text = DBReader("telefono") & ""
                email.Text = DBReader("email") & ""
                falta.Text = DBReader("fechaalta") & ""
                CARGO.Text = DBReader("CARGO") & ""
                ANACIMIENTO.Text = DBReader("ANACIMIENTO") & ""
                INFOEXTRA.Text = DBReader("INFOEXTRA") & ""
                ' Selecting an index on a combo box can raise its own selection events before the
                ' rest of the row is copied.
                horario.SelectedIndex = CType(DBReader("HORARIO"), Int32)
                departamento.SelectedIndex = CType(DBReader("DEPARTAMENTO"), Int32)
                seccion.SelectedIndex = CType(DBReader("seccion"), Int32)

                Dim activo_rec As Integer = CType(DBReader("activo"), Int32)
                If activo_rec = 1 Then
                    Activo.Checked = True
                Else
                    Activo.Checked = False
                End If
                ' Leaves on the first row, as the other basic loaders do.
                Exit Sub
            End While

            Form1.DBCon.Close()
        End If

    End Sub

    ''' <summary>
    ''' Does no work, so the detail fields stay empty until a grid row is clicked.
    ''' </summary>
    Private Sub listusu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Deletes the user whose ID is in cod.Text, that is the user most recently loaded by a grid
    ''' handler. The prompt shows nombre and cod so the person can see which record will go before
    ''' answering.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim eliminar As MySqlCommand
        Dim consultaeliminar As String

        If MessageBox.Show("¿Desea eliminar al usuario " & nombre.Text & " con ID " & cod.Text & " ?", _
                               "GarriNo - Eliminacion de Usuario", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
            ' Same close-then-open sequence on the shared connection as the loaders.
            If (Not Form1.DBCon Is Nothing) Then Form1.DBCon.Close()
            Form1.DBCon.Open()

            consultaeliminar = "DELETE FROM usuarios WHERE id = @id;"
            eliminar = New MySqlCommand
            eliminar.CommandText = consultaeliminar
            ' cod.Text is bound as-is, without Str, so no leading space is added; if no user has
            ' been loaded yet it is empty and the statement is sent with an empty ID.
            eliminar.Parameters.AddWithValue("@id", cod.Text)
            eliminar.CommandType = CommandType.Text
            eliminar.Connection = Form1.DBCon
            ' The affected-row count is ignored, so the steps below run even when no row was
            ' deleted.
            eliminar.ExecuteNonQuery()
            Form1.DBCon.Close()


            ' One "Eliminado" entry is appended to Form1.ListBox1 for each confirmed delete, with
            ' no ID or name attached.
            Form1.ListBox1.Items.Add("Eliminado")

            ' The deleted user's values stay visible but locked, and only modi remains available
            ' to re-enter edit mode.
            nombre.Enabled = False
            telefono.Enabled = False
            apellidos.Enabled = False
            seccion.Enabled = False
            email.Enabled = False
            falta.Enabled = False
            ANACIMIENTO.Enabled = False
            CARGO.Enabled = False
            INFOEXTRA.Enabled = False
            departamento.Enabled = False
            horario.Enabled = False
            Activo.Enabled = False
            modi.Enabled = True
            guar.Enabled = False
            Button2.Enabled = False

            ' Form1.showgrid is called last, after the connection is closed and the controls are
            ' relocked.
            Form1.showgrid()
        Else
            'En caso de seleccionar NO  se sigue en pantalla sin guardar los cambios Realizados.
        End If
    End Sub

    ''' <summary>
    ''' Hands the grid control itself to Form1.Exportar; nothing is queried here.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Form1.Exportar(Me.DataGrid1)

    End Sub

    ''' <summary>
    ''' Loader bound to DataGrid1.CellClick. It clears every detail control first, then reads the
    ''' full row, including n_tarjeta, ap1 to ap16, usuario, password, administrador and min_max.
    ''' Unlike the loaders without a Handles clause, it never sets horario, departamento or seccion,
    ''' so those keep their previous selection, and it reads every returned row instead of stopping
    ''' at the first.
    ''' </summary>
    Private Sub DataGrid1_CellClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellClick


        If e.RowIndex < 0 Then


        Else
            Dim codigo As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value

            ' Clearing first means that a missing row, or a column swallowed by one of the Try
            ' blocks below, shows blank rather than the previous user's value.
            cod.Text = ""
            nombre.Text = ""
            apellidos.Text = ""

            telefono.Text = ""
            email.Text = ""
            falta.Text = ""
            CARGO.Text = ""
            ANACIMIENTO.Text = ""
            INFOEXTRA.Text = ""
            ntarj_mifare.Text = ""

            u_sim.Text = ""
            p_sim.Text = ""
            min_max.Text = ""

            CheckBox2.Checked = False
            Activo.Checked = False

            ' Left unassigned, so if no row is read each one stays Nothing; Nothing = "1" is False
            ' in VB, which unchecks every ap box.
            Dim p_ap1 As String
            Dim p_ap2 As String
            Dim p_ap3 As String
            Dim p_ap4 As String
            Dim p_ap5 As String
            Dim p_ap6 As String
            Dim p_ap7 As String
            Dim p_ap8 As String
            Dim p_ap9 As String
            Dim p_ap10 As String
            Dim p_ap11 As String
            Dim p_ap12 As String
            Dim p_ap13 As String
            Dim p_ap14 As String
            Dim p_ap15 As String
            Dim p_ap16 As String

            If (Not Form1.DBCon Is Nothing) Then Form1.DBCon.Close()

            Form1.DBCon.Open()

            Dim DBCmd As New MySqlCommand()
            Dim DBReader As System.Data.IDataReader
            DBCmd.Connection = Form1.DBCon

            DBCmd.CommandText = "SELECT * FROM `usuarios` WHERE `ID`=@id;"
            ' The value is converted by Str, with a leading space for positive numbers, before
            ' being bound.
            DBCmd.Parameters.AddWithValue("@id", Str(codigo))
            DBCmd.CommandType = System.Data.CommandType.Text
            DBReader = DBCmd.ExecuteReader()

            ' Starts at 0 and is only read inside the loop, where CheckBox2 is set from it.
            Dim admin As Integer 'para recoger el campo admin

            ' There is no Exit Sub here, so if several rows share the ID, the last one read wins
            ' for every field.
            While (DBReader.Read())
                cod.Text = CType(DBReader("id"), String)
                nombre.Text = CType(DBReader("nombre"), String)
                Try
                    apellidos.Text = CType(DBReader("APELLIDOS"), String)
                Catch
                End Try
                telefono.Text = DBReader("telefono") & ""
                email.Text = DBReader("email") & ""
                falta.Text = DBReader("fechaalta") & ""
                CARGO.Text = DBReader("CARGO") & ""
                ANACIMIENTO.Text = DBReader("ANACIMIENTO") & ""
                INFOEXTRA.Text = DBReader("INFOEXTRA") & ""
                ' n_tarjeta goes through the concatenation, so a NULL card number shows as empty.
                ntarj_mifare.Text = DBReader("n_tarjeta") & ""

                ' These conversions sit outside any Try, so a NULL in any apN column throws here
                ' and ends the handler.
                p_ap1 = CType(DBReader("ap1"), String)
                p_ap2 = CType(DBReader("ap2"), String)
                p_ap3 = CType(DBReader("ap3"), String)
                p_ap4 = CType(DBReader("ap4"), String)
                p_ap5 = CType(DBReader("ap5"), String)
                p_ap6 = CType(DBReader("ap6"), String)
                p_ap7 = CType(DBReader("ap7"), String)
                p_ap8 = CType(DBReader("ap8"), String)
                p_ap9 = CType(DBReader("ap9"), String)
                p_ap10 = CType(DBReader("ap10"), String)
                p_ap11 = CType(DBReader("ap11"), String)
                p_ap12 = CType(DBReader("ap12"), String)
                p_ap13 = CType(DBReader("ap13"), String)
                p_ap14 = CType(DBReader("ap14"), String)
                p_ap15 = CType(DBReader("ap15"), String)
                p_ap16 = CType(DBReader("ap16"), String)

                Try
                    ' Both reads share one Try: if usuario fails, password is skipped and both
                    ' stay blank from the clearing step; if only password fails, u_sim keeps its
                    ' new value.
                    u_sim.Text = CType(DBReader("usuario"), String)
                    p_sim.Text = CType(DBReader("password"), String)
                Catch
                End Try

                ' administrador is converted without a Try, so a NULL there throws; only the value
                ' 1 checks CheckBox2 below.
                admin = CType(DBReader("administrador"), Int32)

                Try
                    ' min_max has its own Try, so a NULL or missing column leaves it blank without
                    ' affecting the fields read before it.
                    min_max.Text = CType(DBReader("min_max"), String)
                Catch
                End Try


                If admin = 1 Then
                    CheckBox2.Checked = True
                Else
                    CheckBox2.Checked = False
                End If

                Dim activo_rec As Integer = CType(DBReader("activo"), Int32)
                If activo_rec = 1 Then
                    Activo.Checked = True
                Else
                    Activo.Checked = False
                End If
            End While
            ' The ap boxes are set after the loop from the last row's values. A flag counts only
            ' when its text is exactly "1", so "0", "" or "2" all uncheck the box.
            If p_ap1 = "1" Then
                ap1.Checked = True
            Else
                ap1.Checked = False
            End If
            If p_ap2 = "1" Then
                ap2.Checked = True
            Else
                ap2.Checked = False
            End If
            If p_ap3 = "1" Then
                ap3.Checked = True
            Else
                ap3.Checked = False
            End If
            If p_ap4 = "1" Then
                ap4.Checked = True
            Else
                ap4.Checked = False
            End If
            If p_ap5 = "1" Then
                ap5.Checked = True
            Else
                ap5.Checked = False
            End If
            If p_ap6 = "1" Then
                ap6.Checked = True
            Else
                ap6.Checked = False
            End If
            If p_ap7 = "1" Then
                ap7.Checked = True
            Else
                ap7.Checked = False
            End If
            If p_ap8 = "1" Then
                ap8.Checked = True
            Else
                ap8.Checked = False
            End If
            If p_ap9 = "1" Then
                ap9.Checked = True
            Else
                ap9.Checked = False
            End If
            If p_ap10 = "1" Then
                ap10.Checked = True
            Else
                ap10.Checked = False
            End If
            If p_ap11 = "1" Then
                ap11.Checked = True
            Else
                ap11.Checked = False
            End If
            If p_ap12 = "1" Then
                ap12.Checked = True
            Else
                ap12.Checked = False
            End If
            If p_ap13 = "1" Then
                ap13.Checked = True
            Else
                ap13.Checked = False
            End If
            If p_ap14 = "1" Then
                ap14.Checked = True
            Else
                ap14.Checked = False
            End If
            If p_ap15 = "1" Then
                ap15.Checked = True
            Else
                ap15.Checked = False
            End If

            If p_ap16 = "1" Then
                ap16.Checked = True
            Else
                ap16.Checked = False
            End If
            ' This Close is reached on the normal path because the loop has no early exit.
            Form1.DBCon.Close()
        End If

    End Sub

    ''' <summary>
    ''' Bound to CellContentClick. WinForms raises this together with CellClick when the click lands
    ''' on a cell's content, so one click can run this full load twice.
    ''' </summary>
    Private Sub DataGrid1_CellContentClick_1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick

        ' Header clicks give RowIndex -1 and are skipped.
        If e.RowIndex < 0 Then


        Else
            Dim codigo As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value
            ' Blanks every field this handler fills, so nothing from the previously shown user
            ' survives a partial load.
            cod.Text = ""
            nombre.Text = ""
            apellidos.Text = ""

            telefono.Text = ""
            email.Text = ""
            falta.Text = ""
            CARGO.Text = ""
            ANACIMIENTO.Text = ""
            INFOEXTRA.Text = ""
            ntarj_mifare.Text = ""

            u_sim.Text = ""
            p_sim.Text = ""
            min_max.Text = ""

            CheckBox2.Checked = False
            Activo.Checked = False

            ' Unassigned strings become Nothing, and Nothing never equals "1", so with no matching
            ' row every ap box ends up unchecked.
            Dim p_ap1 As String
            Dim p_ap2 As String
            Dim p_ap3 As String
            Dim p_ap4 As String
            Dim p_ap5 As String
            Dim p_ap6 As String
            Dim p_ap7 As String
            Dim p_ap8 As String
            Dim p_ap9 As String
            Dim p_ap10 As String
            Dim p_ap11 As String
            Dim p_ap12 As String
            Dim p_ap13 As String
            Dim p_ap14 As String
            Dim p_ap15 As String
            Dim p_ap16 As String

            If (Not Form1.DBCon Is Nothing) Then Form1.DBCon.Close()

            Form1.DBCon.Open()

            Dim DBCmd As New MySqlCommand()
            Dim DBReader As System.Data.IDataReader
            DBCmd.Connection = Form1.DBCon

            DBCmd.CommandText = "SELECT * FROM `usuarios` WHERE `ID`=@id;"
            ' The Str conversion adds a leading space to positive IDs, the same as in every other
            ' loader.
            DBCmd.Parameters.AddWithValue("@id", Str(codigo))
            DBCmd.CommandType = System.Data.CommandType.Text
            DBReader = DBCmd.ExecuteReader()

            Dim admin As Integer 'para recoger el campo admin

            ' Every row is read; the last one decides the displayed values.
            While (DBReader.Read())
                cod.Text = CType(DBReader("id"), String)
                nombre.Text = CType(DBReader("nombre"), String)
                Try
                    apellidos.Text = CType(DBReader("APELLIDOS"), String)
                Catch
                End Try
                telefono.Text = DBReader("telefono") & ""
                email.Text = DBReader("email") & ""
                falta.Text = DBReader("fechaalta") & ""
                CARGO.Text = DBReader("CARGO") & ""
                ANACIMIENTO.Text = DBReader("ANACIMIENTO") & ""
                INFOEXTRA.Text = DBReader("INFOEXTRA") & ""
                ' A NULL n_tarjeta becomes an empty string through the concatenation rather than
                ' an error.
                ntarj_mifare.Text = DBReader("n_tarjeta") & ""

                ' Each apN column must be non-NULL, since CType to String throws on NULL and no
                ' Try surrounds these reads.
                p_ap1 = CType(DBReader("ap1"), String)
                p_ap2 = CType(DBReader("ap2"), String)
                p_ap3 = CType(DBReader("ap3"), String)
                p_ap4 = CType(DBReader("ap4"), String)
                p_ap5 = CType(DBReader("ap5"), String)
                p_ap6 = CType(DBReader("ap6"), String)
                p_ap7 = CType(DBReader("ap7"), String)
                p_ap8 = CType(DBReader("ap8"), String)
                p_ap9 = CType(DBReader("ap9"), String)
                p_ap10 = CType(DBReader("ap10"), String)
                p_ap11 = CType(DBReader("ap11"), String)
                p_ap12 = CType(DBReader("ap12"), String)
                p_ap13 = CType(DBReader("ap13"), String)
                p_ap14 = CType(DBReader("ap14"), String)
                p_ap15 = CType(DBReader("ap15"), String)
                p_ap16 = CType(DBReader("ap16"), String)

                ' A failure on usuario skips the password read as well, because both share this
                ' single Try.
                Try
                    u_sim.Text = CType(DBReader("usuario"), String)
                    p_sim.Text = CType(DBReader("password"), String)
                Catch
                End Try

                ' The Int32 conversion of administrador throws on NULL; any value other than 1
                ' leaves CheckBox2 unchecked.
                admin = CType(DBReader("administrador"), Int32)

                Try
                    min_max.Text = CType(DBReader("min_max"), String)
                Catch
                End Try


                If admin = 1 Then
                    CheckBox2.Checked = True
                Else
                    CheckBox2.Checked = False
                End If

                Dim activo_rec As Integer = CType(DBReader("activo"), Int32)
                If activo_rec = 1 Then
                    Activo.Checked = True
                Else
                    Activo.Checked = False
                End If
            End While
            ' These checks run only after the reader is exhausted, so they use the last row's
            ' flags.
            If p_ap1 = "1" Then
                ap1.Checked = True
            Else
                ap1.Checked = False
            End If
            If p_ap2 = "1" Then
                ap2.Checked = True
            Else
                ap2.Checked = False
            End If
            If p_ap3 = "1" Then
                ap3.Checked = True
            Else
                ap3.Checked = False
            End If
            If p_ap4 = "1" Then
                ap4.Checked = True
            Else
                ap4.Checked = False
            End If
            If p_ap5 = "1" Then
                ap5.Checked = True
            Else
                ap5.Checked = False
            End If
            If p_ap6 = "1" Then
                ap6.Checked = True
            Else
                ap6.Checked = False
            End If
            If p_ap7 = "1" Then
                ap7.Checked = True
            Else
                ap7.Checked = False
            End If
            If p_ap8 = "1" Then
                ap8.Checked = True
            Else
                ap8.Checked = False
            End If
            If p_ap9 = "1" Then
                ap9.Checked = True
            Else
                ap9.Checked = False
            End If
            If p_ap10 = "1" Then
                ap10.Checked = True
            Else
                ap10.Checked = False
            End If
            If p_ap11 = "1" Then
                ap11.Checked = True
            Else
                ap11.Checked = False
            End If
            If p_ap12 = "1" Then
                ap12.Checked = True
            Else
                ap12.Checked = False
            End If
            If p_ap13 = "1" Then
                ap13.Checked = True
            Else
                ap13.Checked = False
            End If
            If p_ap14 = "1" Then
                ap14.Checked = True
            Else
                ap14.Checked = False
            End If
            If p_ap15 = "1" Then
                ap15.Checked = True
            Else
                ap15.Checked = False
            End If

            If p_ap16 = "1" Then
                ap16.Checked = True
            Else
                ap16.Checked = False
            End If
            ' Closing here releases the shared connection for the next handler.
            Form1.DBCon.Close()
        End If

    End Sub

    ''' <summary>
    ''' Bound to CellContentDoubleClick. The first click of a double click already raised CellClick,
    ''' so this repeats a load that has just run.
    ''' </summary>
    Private Sub DataGrid1_CellContentDoubleClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellContentDoubleClick

        If e.RowIndex < 0 Then


        Else
            Dim codigo As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value
            ' Clears the detail controls so the new user's data never mixes with the last one's.
            cod.Text = ""
            nombre.Text = ""
            apellidos.Text = ""

            telefono.Text = ""
            email.Text = ""
            falta.Text = ""
            CARGO.Text = ""
            ANACIMIENTO.Text = ""
            INFOEXTRA.Text = ""
            ntarj_mifare.Text = ""

            u_sim.Text = ""
            p_sim.Text = ""
            min_max.Text = ""

            CheckBox2.Checked = False
            Activo.Checked = False

            ' p_ap1 to p_ap16 start as Nothing and keep that value when no row is returned.
            Dim p_ap1 As String
            Dim p_ap2 As String
            Dim p_ap3 As String
            Dim p_ap4 As String
            Dim p_ap5 As String
            Dim p_ap6 As String
            Dim p_ap7 As String
            Dim p_ap8 As String
            Dim p_ap9 As String
            Dim p_ap10 As String
            Dim p_ap11 As String
            Dim p_ap12 As String
            Dim p_ap13 As String
            Dim p_ap14 As String
            Dim p_ap15 As String
            Dim p_ap16 As String

            If (Not Form1.DBCon Is Nothing) Then Form1.DBCon.Close()

            Form1.DBCon.Open()

            Dim DBCmd As New MySqlCommand()
            Dim DBReader As System.Data.IDataReader
            DBCmd.Connection = Form1.DBCon

            DBCmd.CommandText = "SELECT * FROM `usuarios` WHERE `ID`=@id;"
            ' The bound value is the Str text of the first cell, with its leading space for
            ' positive numbers.
            DBCmd.Parameters.AddWithValue("@id", Str(codigo))
            DBCmd.CommandType = System.Data.CommandType.Text
            DBReader = DBCmd.ExecuteReader()

            Dim admin As Integer 'para recoger el campo admin

            ' No early exit, so all returned rows are read and the final one's values remain.
            While (DBReader.Read())
                cod.Text = CType(DBReader("id"), String)
                nombre.Text = CType(DBReader("nombre"), String)
                Try
                    apellidos.Text = CType(DBReader("APELLIDOS"), String)
                Catch
                End Try
                telefono.Text = DBReader("telefono") & ""
                email.Text = DBReader("email") & ""
                falta.Text = DBReader("fechaalta") & ""
                CARGO.Text = DBReader("CARGO") & ""
                ANACIMIENTO.Text = DBReader("ANACIMIENTO") & ""
                INFOEXTRA.Text = DBReader("INFOEXTRA") & ""
                ' The card number, like the other concatenated fields, shows as empty when the
                ' column is NULL.
                ntarj_mifare.Text = DBReader("n_tarjeta") & ""

                ' The sixteen flags are copied as text and turned into checkbox states only after
                ' the loop ends.
                p_ap1 = CType(DBReader("ap1"), String)
                p_ap2 = CType(DBReader("ap2"), String)
                p_ap3 = CType(DBReader("ap3"), String)
                p_ap4 = CType(DBReader("ap4"), String)
                p_ap5 = CType(DBReader("ap5"), String)
                p_ap6 = CType(DBReader("ap6"), String)
                p_ap7 = CType(DBReader("ap7"), String)
                p_ap8 = CType(DBReader("ap8"), String)
                p_ap9 = CType(DBReader("ap9"), String)
                p_ap10 = CType(DBReader("ap10"), String)
                p_ap11 = CType(DBReader("ap11"), String)
                p_ap12 = CType(DBReader("ap12"), String)
                p_ap13 = CType(DBReader("ap13"), String)
                p_ap14 = CType(DBReader("ap14"), String)
                p_ap15 = CType(DBReader("ap15"), String)
                p_ap16 = CType(DBReader("ap16"), String)

                Try
                    u_sim.Text = CType(DBReader("usuario"), String)
                    ' password is read only if the usuario read above it succeeded.
                    p_sim.Text = CType(DBReader("password"), String)
                Catch
                End Try

                admin = CType(DBReader("administrador"), Int32)

                Try
                    ' min_max may be NULL or absent; the empty Catch keeps the cleared value.
                    min_max.Text = CType(DBReader("min_max"), String)
                Catch
                End Try


                ' CheckBox2 mirrors administrador only when it equals 1.
                If admin = 1 Then
                    CheckBox2.Checked = True
                Else
                    CheckBox2.Checked = False
                End If

                Dim activo_rec As Integer = CType(DBReader("activo"), Int32)
                If activo_rec = 1 Then
                    Activo.Checked = True
                Else
                    Activo.Checked = False
                End If
            End While
            ' Exact comparison with "1": for example, a stored 1 checks the box, while 0 or NULL
            ' leaves it clear.
            If p_ap1 = "1" Then
                ap1.Checked = True
            Else
                ap1.Checked = False
            End If
            If p_ap2 = "1" Then
                ap2.Checked = True
            Else
                ap2.Checked = False
            End If
            If p_ap3 = "1" Then
                ap3.Checked = True
            Else
                ap3.Checked = False
            End If
            If p_ap4 = "1" Then
                ap4.Checked = True
            Else
                ap4.Checked = False
            End If
            If p_ap5 = "1" Then
                ap5.Checked = True
            Else
                ap5.Checked = False
            End If
            If p_ap6 = "1" Then
                ap6.Checked = True
            Else
                ap6.Checked = False
            End If
            If p_ap7 = "1" Then
                ap7.Checked = True
            Else
                ap7.Checked = False
            End If
            If p_ap8 = "1" Then
                ap8.Checked = True
            Else
                ap8.Checked = False
            End If
            If p_ap9 = "1" Then
                ap9.Checked = True
            Else
                ap9.Checked = False
            End If
            If p_ap10 = "1" Then
                ap10.Checked = True
            Else
                ap10.Checked = False
            End If
            If p_ap11 = "1" Then
                ap11.Checked = True
            Else
                ap11.Checked = False
            End If
            If p_ap12 = "1" Then
                ap12.Checked = True
            Else
                ap12.Checked = False
            End If
            If p_ap13 = "1" Then
                ap13.Checked = True
            Else
                ap13.Checked = False
            End If
            If p_ap14 = "1" Then
                ap14.Checked = True
            Else
                ap14.Checked = False
            End If
            If p_ap15 = "1" Then
                ap15.Checked = True
            Else
                ap15.Checked = False
            End If

            If p_ap16 = "1" Then
                ap16.Checked = True
            Else
                ap16.Checked = False
            End If
            ' The connection closes on the normal path here.
            Form1.DBCon.Close()
        End If
    End Sub

    ''' <summary>
    ''' Bound to CellDoubleClick. WinForms also raises CellClick on the first click of the pair, so
    ''' this repeats the load done by DataGrid1_CellClick1.
    ''' </summary>
    Private Sub DataGrid1_CellDoubleClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellDoubleClick

        If e.RowIndex < 0 Then


        Else
            Dim codigo As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value
            ' Resets the displayed user before the query runs.
            cod.Text = ""
            nombre.Text = ""
            apellidos.Text = ""

            telefono.Text = ""
            email.Text = ""
            falta.Text = ""
            CARGO.Text = ""
            ANACIMIENTO.Text = ""
            INFOEXTRA.Text = ""
            ntarj_mifare.Text = ""

            u_sim.Text = ""
            p_sim.Text = ""
            min_max.Text = ""

            CheckBox2.Checked = False
            Activo.Checked = False

            ' With no row read, each p_apN stays Nothing and compares unequal to "1".
            Dim p_ap1 As String
            Dim p_ap2 As String
            Dim p_ap3 As String
            Dim p_ap4 As String
            Dim p_ap5 As String
            Dim p_ap6 As String
            Dim p_ap7 As String
            Dim p_ap8 As String
            Dim p_ap9 As String
            Dim p_ap10 As String
            Dim p_ap11 As String
            Dim p_ap12 As String
            Dim p_ap13 As String
            Dim p_ap14 As String
            Dim p_ap15 As String
            Dim p_ap16 As String

            If (Not Form1.DBCon Is Nothing) Then Form1.DBCon.Close()

            Form1.DBCon.Open()

            Dim DBCmd As New MySqlCommand()
            Dim DBReader As System.Data.IDataReader
            DBCmd.Connection = Form1.DBCon

            DBCmd.CommandText = "SELECT * FROM `usuarios` WHERE `ID`=@id;"
            ' The ID is sent in its Str form, which has a leading space for positive numbers.
            DBCmd.Parameters.AddWithValue("@id", Str(codigo))
            DBCmd.CommandType = System.Data.CommandType.Text
            DBReader = DBCmd.ExecuteReader()

            Dim admin As Integer 'para recoger el campo admin

            ' Reads every returned row without stopping early.
            While (DBReader.Read())
                cod.Text = CType(DBReader("id"), String)
                nombre.Text = CType(DBReader("nombre"), String)
                Try
                    apellidos.Text = CType(DBReader("APELLIDOS"), String)
                Catch
                End Try
                telefono.Text = DBReader("telefono") & ""
                email.Text = DBReader("email") & ""
                falta.Text = DBReader("fechaalta") & ""
                CARGO.Text = DBReader("CARGO") & ""
                ANACIMIENTO.Text = DBReader("ANACIMIENTO") & ""
                INFOEXTRA.Text = DBReader("INFOEXTRA") & ""
                ntarj_mifare.Text = DBReader("n_tarjeta") & ""

                ' A NULL in any apN column throws here because these conversions have no Try.
                p_ap1 = CType(DBReader("ap1"), String)
                p_ap2 = CType(DBReader("ap2"), String)
                p_ap3 = CType(DBReader("ap3"), String)
                p_ap4 = CType(DBReader("ap4"), String)
                p_ap5 = CType(DBReader("ap5"), String)
                p_ap6 = CType(DBReader("ap6"), String)
                p_ap7 = CType(DBReader("ap7"), String)
                p_ap8 = CType(DBReader("ap8"), String)
                p_ap9 = CType(DBReader("ap9"), String)
                p_ap10 = CType(DBReader("ap10"), String)
                p_ap11 = CType(DBReader("ap11"), String)
                p_ap12 = CType(DBReader("ap12"), String)
                p_ap13 = CType(DBReader("ap13"), String)
                p_ap14 = CType(DBReader("ap14"), String)
                p_ap15 = CType(DBReader("ap15"), String)
                p_ap16 = CType(DBReader("ap16"), String)

                Try
                    ' usuario and password share one Try, so a failure on the first skips the
                    ' second.
                    u_sim.Text = CType(DBReader("usuario"), String)
                    p_sim.Text = CType(DBReader("password"), String)
                Catch
                End Try

                admin = CType(DBReader("administrador"), Int32)

                Try
                    ' A failure reading min_max is swallowed and leaves the field blank.
                    min_max.Text = CType(DBReader("min_max"), String)
                Catch
                End Try


                If admin = 1 Then
                    CheckBox2.Checked = True
                Else
                    CheckBox2.Checked = False
                End If

                Dim activo_rec As Integer = CType(DBReader("activo"), Int32)
                If activo_rec = 1 Then
                    Activo.Checked = True
                Else
                    Activo.Checked = False
                End If
            End While
            ' The ap boxes reflect the last row read, and only a flag text of exactly "1" checks
            ' one.
            If p_ap1 = "1" Then
                ap1.Checked = True
            Else
                ap1.Checked = False
            End If
            If p_ap2 = "1" Then
                ap2.Checked = True
            Else
                ap2.Checked = False
            End If
            If p_ap3 = "1" Then
                ap3.Checked = True
            Else
                ap3.Checked = False
            End If
            If p_ap4 = "1" Then
                ap4.Checked = True
            Else
                ap4.Checked = False
            End If
            If p_ap5 = "1" Then
                ap5.Checked = True
            Else
                ap5.Checked = False
            End If
            If p_ap6 = "1" Then
                ap6.Checked = True
            Else
                ap6.Checked = False
            End If
            If p_ap7 = "1" Then
                ap7.Checked = True
            Else
                ap7.Checked = False
            End If
            If p_ap8 = "1" Then
                ap8.Checked = True
            Else
                ap8.Checked = False
            End If
            If p_ap9 = "1" Then
                ap9.Checked = True
            Else
                ap9.Checked = False
            End If
            If p_ap10 = "1" Then
                ap10.Checked = True
            Else
                ap10.Checked = False
            End If
            If p_ap11 = "1" Then
                ap11.Checked = True
            Else
                ap11.Checked = False
            End If
            If p_ap12 = "1" Then
                ap12.Checked = True
            Else
                ap12.Checked = False
            End If
            If p_ap13 = "1" Then
                ap13.Checked = True
            Else
                ap13.Checked = False
            End If
            If p_ap14 = "1" Then
                ap14.Checked = True
            Else
                ap14.Checked = False
            End If
            If p_ap15 = "1" Then
                ap15.Checked = True
            Else
                ap15.Checked = False
            End If

            If p_ap16 = "1" Then
                ap16.Checked = True
            Else
                ap16.Checked = False
            End If
            ' Releases the shared connection once the ap boxes are set.
            Form1.DBCon.Close()
        End If
    End Sub

    ''' <summary>
    ''' Empty handler: typing in p_sim has no effect until a save reads it.
    ''' </summary>
    Private Sub p_sim_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p_sim.TextChanged

    End Sub
End Class
