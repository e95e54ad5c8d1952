' Runs the main form's administration panel. It stops and starts watched external programs,
' restarts or powers off Windows, and saves two option check boxes to small files under
' c:\infoBELREZA. It also loads data through helper methods before opening each modal management
' dialog. Timers 12 to 22 each poll one slot, 6 to 16: they look up processes by the name in that
' slot's np label, then either show the slot's vent label or reset all of its controls. Start and
' kill actions are logged with anotar_fichaje, using textcompro.Text and the text just placed in
' accion. Errors from process lookups are caught and ignored.
Imports MySql.Data.MySqlClient
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Kills every process whose name matches np3.Text, logging each one before its kill. Each
    ''' match also hides and resets the slot 3 controls. If nothing matches, the loop body never
    ''' runs, so nothing is logged and the controls stay as they are. The whole loop sits inside one
    ''' Try, so an exception stops it, for example when Kill is refused, and any later matches are
    ''' left running.
    ''' </summary>
    Private Sub C3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C3.Click
        Try
            For Each proceso As Process In Process.GetProcessesByName(np3.Text)
                ' accion.Text is written first because it is the second argument to
                ' anotar_fichaje, which records the action next to textcompro.Text.
                accion.Text = "Fin programa " & np3.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
                proceso.Kill()
                vent3.Visible = False
                C3.Visible = False
                ' tsoft3 goes back to 0, the same value the polling timers set when a slot's
                ' process disappears. A manual kill and a detected exit therefore leave the slot
                ' in the same state.
                tsoft3 = 0
                ci3.Visible = False
                aviso3.TopMost = False
                aviso3.Hide()
            Next proceso
        Catch Pillado As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same as C3_Click, but for slot 5: np5, vent5, C5, tsoft5, ci5 and aviso5.
    ''' </summary>
    Private Sub C5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C5.Click
        Try
            For Each proceso As Process In Process.GetProcessesByName(np5.Text)
                accion.Text = "Fin programa " & np5.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
                proceso.Kill()
                vent5.Visible = False
                C5.Visible = False
                tsoft5 = 0
                ci5.Visible = False
                aviso5.TopMost = False
                aviso5.Hide()
            Next proceso
        Catch Pillado As Exception
        End Try
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' The user must confirm the restart. Choosing No falls into the empty branch and nothing
        ' happens.
        Dim resultado As DialogResult = MessageBox.Show("¿Desea Salir y Reiniciar el sistema?", "Sistema", _
MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If resultado = Windows.Forms.DialogResult.No Then
        Else
            ' End stops the process at once, without the usual closing path, so the settings are
            ' saved explicitly first.
            My.Settings.Save()
            ' The -r switch restarts, -f forces open applications to close, and -t 00 removes the
            ' delay. Shell returns without waiting for shutdown.exe to finish.
            Shell("shutdown.exe -r -f -t 00 ", AppWinStyle.MinimizedFocus)
            End
        End If
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' Works like Button14_Click, but shutdown.exe gets -s, which powers the machine off
        ' instead of restarting it.
        Dim resultado As DialogResult = MessageBox.Show("¿Desea Salir y Apagar el sistema?", "Sistema", _
        MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If resultado = Windows.Forms.DialogResult.No Then
        Else
            My.Settings.Save()
            Shell("shutdown.exe -s -f -t 00", AppWinStyle.MinimizedFocus)
            End
        End If
    End Sub

    ''' <summary>
    ''' Saves the check state as an integer to dcas.dp, then mirrors it into the registry under
    ''' RAMA_REGISTRO.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' The folder c:\infoBELREZA must already exist, or File.Open throws
        ' DirectoryNotFoundException.
        Dim strPath As String = "c:\infoBELREZA\dcas.dp"
        ' OpenOrCreate keeps an existing file and writes from its start. Each write is a single
        ' digit, so the first character always holds the latest state.
        Dim fs As FileStream = File.Open(strPath, FileMode.OpenOrCreate, FileAccess.Write)
        Dim sw As StreamWriter = New StreamWriter(fs)
        sw.Write(CInt(CheckBox2.CheckState))
        ' Closing the StreamWriter flushes its buffer and also closes the underlying FileStream.
        sw.Close()
        ' Checked is True for both Checked and Indeterminate. An indeterminate box therefore
        ' writes "2" to the file but "1" to the registry.
        If CheckBox2.Checked = True Then
            Grabar_Registro(RAMA_REGISTRO, "1")
        Else
            Grabar_Registro(RAMA_REGISTRO, "0")
        End If
    End Sub

    Private Sub GroupBox6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox6.Enter
    End Sub

    ''' <summary>
    ''' Stores the check state in s.dp in the same way as CheckBox2. It then creates or deletes a
    ''' Windows service named DSC-Serv.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Dim strPath As String = "c:\infoBELREZA\s.dp"
        Dim fs As FileStream = File.Open(strPath, FileMode.OpenOrCreate, FileAccess.Write)
        Dim sw As StreamWriter = New StreamWriter(fs)
        sw.Write(CInt(CheckBox3.CheckState))
        sw.Close()
        If CheckBox3.Checked = True Then
            ' sc.exe requires a space after "binpath=" and "start=". Chr(34) puts quotes around
            ' the executable path so folders with spaces stay in one argument. "start= auto" makes
            ' the service start at boot. Shell does not wait, so any failure from sc, such as an
            ' existing service or missing rights, is not reported here.
            Shell("sc create DSC-Serv binpath= " & Chr(34) & Application.ExecutablePath.ToString & Chr(34) & " start= auto", AppWinStyle.MinimizedFocus)
        Else
            ' Removes the service by the same name used in the create command; the check box state
            ' alone decides which command runs.
            Shell("sc delete DSC-Serv", AppWinStyle.MinimizedFocus)
        End If
    End Sub

    Private Sub VerConsolaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerConsolaToolStripMenuItem.Click
        ToolStripSplitButton1.Visible = True
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        ' Saves at once, so the cleared id_iae survives even if the program later exits through
        ' End.
        My.Settings.id_iae = ""
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' WinForms raises Click on the first click of a double-click. A double-click here therefore
    ''' also clears id_iae before showing ToolStripSplitButton1.
    ''' </summary>
    Private Sub Label5_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.DoubleClick
        ToolStripSplitButton1.Visible = True
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' Fills the date field with today's date as zero-padded year-month-day, the text form that
        ' MySQL reads as a DATE.
        altausuario.faltaalta.Text = Format(Now.Date(), "yyyy-MM-dd")
        ' The fill helpers and ultid run before ShowDialog because ShowDialog blocks until
        ' altausuario closes. Data loaded afterwards would not appear in the dialog.
        llenardepartamentos()
        llenarseccionesalta()
        llenarnumhorariosalta()
        ultid()
        altausuario.ShowDialog()
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ' Uses llenarseccioneslistado, where the create flow uses llenarseccionesalta. It then
        ' loads the grid before the list dialog opens.
        llenardepartamentos()
        llenarseccioneslistado()
        llenarnumhorariosalta()
        showgrid()
        listusu.ShowDialog()
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ' Loads data, grid and the last id into departamentos before showing it modally.
        SHOWDATA2()
        showgrid2()
        ultid2()
        departamentos.ShowDialog()
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' Department data comes first, then ultid3, then the modal secciones dialog.
        llenardepartamentos()
        ultid3()
        secciones.ShowDialog()
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        ' Loads the user list before listfich opens.
        llenarusuarios()
        listfich.ShowDialog()
    End Sub


    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        CrearBD.ShowDialog()
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        Dim passw As String
        ' The prompt language follows idioma: 0 gives Spanish and 1 gives English.
        Select Case idioma
            Case 0
                passw = InputBox("Por favor introduzca el codigo de confirmacion", "Password")
            Case 1
                passw = InputBox("Please enter the confirmation code", "Password")
        End Select
        ' The typed code must equal inicio.nserie.Text exactly. Only on a match are the database
        ' and the fingerprint file removed.
        If passw = inicio.nserie.Text Then
            If DBCon IsNot Nothing Then
                ' The connection is closed before Open so that the drop runs on a newly opened
                ' connection.
                DBCon.Close()
            End If
            DBCon.Open()

            ' This removes the whole BELREZA database, not only its tables.
            Dim strSQL As String = "Drop database BELREZA;"
            Dim cmdTemp As MySqlCommand = New MySqlCommand

            cmdTemp.CommandText = strSQL
            cmdTemp.CommandType = CommandType.Text
            cmdTemp.Connection = DBCon
            cmdTemp.ExecuteNonQuery()
            DBCon.Close()
            ' Kill raises an exception if the file does not exist, and nothing here catches it. In
            ' that case the message and End below are not reached.
            Kill("c:\infoBELREZA\DSChubc.fdb")
            Select Case idioma
                Case 0
                    ListBox1.Items.Add("Base de Datos y Huellas Borrada")
                Case 1
                    ListBox1.Items.Add("Database and Fingerprints Deleted")
            End Select
            End
        Else
            ' On a wrong code, only a message is added to ListBox1; nothing is deleted and the
            ' program keeps running.
            Select Case idioma
                Case 0
                    ListBox1.Items.Add("Identificacion Erronea")
                Case 1
                    ListBox1.Items.Add("Identification Error")
            End Select
        End If
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        copia.ShowDialog()
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        configuracion.ShowDialog()
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        ' ultiterm and showgridterm fill confisoftware before it opens modally.
        ultiterm()
        showgridterm()
        confisoftware.ShowDialog()
    End Sub

    ''' <summary>
    ''' Empty handler; entering GroupBox8 has no effect.
    ''' </summary>
    Private Sub GroupBox8_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox8.Enter
    End Sub

    ''' <summary>
    ''' Handles clicks on np12 despite its name, and does nothing.
    ''' </summary>
    Private Sub Label47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles np12.Click
    End Sub

    ''' <summary>
    ''' Handles clicks on rut12 and does nothing.
    ''' </summary>
    Private Sub Label52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rut12.Click
    End Sub

    ''' <summary>
    ''' Polls slot 6. If any process named np6.Text exists, vent6 is shown with the first 20
    ''' characters of soft6.Text. Otherwise every slot 6 control is hidden and tsoft6 is set to 0.
    ''' Mid with length 20 gives the first 20 characters of a 25-character caption, and a shorter
    ''' caption comes back whole.
    ''' </summary>
    Private Sub Timer12_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer12.Tick
        Dim esta As Boolean = False
        Try
            For Each proceso As Process In Process.GetProcessesByName(np6.Text)
                ' DoEvents keeps the form responsive during the loop. It also lets other queued
                ' events, including further timer ticks, run before this handler ends.
                Application.DoEvents()
                Try
                    esta = True
                    vent6.Visible = True
                    vent6.Text = (Mid(soft6.Text, 1, 20))
                Catch Pillado As Exception
                End Try
                Application.DoEvents()
            Next proceso
        Catch Pillado As Exception
        End Try
        ' esta is still False when no process matched, or when GetProcessesByName threw before the
        ' first iteration. Either case resets the slot.
        If esta = False Then
            vent6.Visible = False
            c6.Visible = False
            tsoft6 = 0
            ci6.Visible = False
            aviso6.TopMost = False
            aviso6.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Same polling as Timer12_Tick, for slot 7: np7, vent7, soft7, c7, ci7, aviso7 and tsoft7.
    ''' </summary>
    Private Sub Timer13_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer13.Tick
        Dim esta As Boolean = False
        Try
            For Each proceso As Process In Process.GetProcessesByName(np7.Text)
                Application.DoEvents()
                Try
                    esta = True
                    vent7.Visible = True
                    vent7.Text = (Mid(soft7.Text, 1, 20))
                Catch Pillado As Exception
                End Try
                Application.DoEvents()
            Next proceso
        Catch Pillado As Exception
        End Try
        If esta = False Then
            vent7.Visible = False
            c7.Visible = False
            tsoft7 = 0
            ci7.Visible = False
            aviso7.TopMost = False
            aviso7.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Same polling as Timer12_Tick, for slot 8, driven by np8 and soft8.
    ''' </summary>
    Private Sub Timer14_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer14.Tick
        Dim esta As Boolean = False
        Try
            For Each proceso As Process In Process.GetProcessesByName(np8.Text)
                Application.DoEvents()
                Try
                    esta = True
                    vent8.Visible = True
                    vent8.Text = (Mid(soft8.Text, 1, 20))
                Catch Pillado As Exception
                End Try
                Application.DoEvents()
            Next proceso
        Catch Pillado As Exception
        End Try
        If esta = False Then
            vent8.Visible = False
            c8.Visible = False
            tsoft8 = 0
            ci8.Visible = False
            aviso8.TopMost = False
            aviso8.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Same polling as Timer12_Tick, for slot 9, driven by np9 and soft9.
    ''' </summary>
    Private Sub Timer15_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer15.Tick
        Dim esta As Boolean = False
        Try
            For Each proceso As Process In Process.GetProcessesByName(np9.Text)
                Application.DoEvents()
                Try
                    esta = True
                    vent9.Visible = True
                    vent9.Text = (Mid(soft9.Text, 1, 20))
                Catch Pillado As Exception
                End Try
                Application.DoEvents()
            Next proceso
        Catch Pillado As Exception
        End Try
        If esta = False Then
            vent9.Visible = False
            c9.Visible = False
            tsoft9 = 0
            ci9.Visible = False
            aviso9.TopMost = False
            aviso9.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Same polling as Timer12_Tick, for slot 10, driven by np10 and soft10.
    ''' </summary>
    Private Sub Timer16_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer16.Tick
        Dim esta As Boolean = False
        Try
            For Each proceso As Process In Process.GetProcessesByName(np10.Text)
                Application.DoEvents()
                Try
                    esta = True
                    vent10.Visible = True
                    vent10.Text = (Mid(soft10.Text, 1, 20))
                Catch Pillado As Exception
                End Try
                Application.DoEvents()
            Next proceso
        Catch Pillado As Exception
        End Try
        If esta = False Then
            vent10.Visible = False
            c10.Visible = False
            tsoft10 = 0
            ci10.Visible = False
            aviso10.TopMost = False
            aviso10.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Same polling as Timer12_Tick, for slot 11, driven by np11 and soft11.
    ''' </summary>
    Private Sub Timer17_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer17.Tick
        Dim esta As Boolean = False
        Try
            For Each proceso As Process In Process.GetProcessesByName(np11.Text)
                Application.DoEvents()
                Try
                    esta = True
                    vent11.Visible = True
                    vent11.Text = (Mid(soft11.Text, 1, 20))
                Catch Pillado As Exception
                End Try
                Application.DoEvents()
            Next proceso
        Catch Pillado As Exception
        End Try
        If esta = False Then
            vent11.Visible = False
            c11.Visible = False
            tsoft11 = 0
            ci11.Visible = False
            aviso11.TopMost = False
            aviso11.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Same polling as Timer12_Tick, for slot 12, driven by np12 and soft12.
    ''' </summary>
    Private Sub Timer18_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer18.Tick
        Dim esta As Boolean = False
        Try
            For Each proceso As Process In Process.GetProcessesByName(np12.Text)
                Application.DoEvents()
                Try
                    esta = True
                    vent12.Visible = True
                    vent12.Text = (Mid(soft12.Text, 1, 20))
                Catch Pillado As Exception
                End Try
                Application.DoEvents()
            Next proceso
        Catch Pillado As Exception
        End Try
        If esta = False Then
            vent12.Visible = False
            c12.Visible = False
            tsoft12 = 0
            ci12.Visible = False
            aviso12.TopMost = False
            aviso12.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Same polling as Timer12_Tick, for slot 13, driven by np13 and soft13.
    ''' </summary>
    Private Sub Timer19_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer19.Tick
        Dim esta As Boolean = False
        Try
            For Each proceso As Process In Process.GetProcessesByName(np13.Text)
                Application.DoEvents()
                Try
                    esta = True
                    vent13.Visible = True
                    vent13.Text = (Mid(soft13.Text, 1, 20))
                Catch Pillado As Exception
                End Try
                Application.DoEvents()
            Next proceso
        Catch Pillado As Exception
        End Try
        If esta = False Then
            vent13.Visible = False
            c13.Visible = False
            tsoft13 = 0
            ci13.Visible = False
            aviso13.TopMost = False
            aviso13.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Same polling as Timer12_Tick, for slot 14, driven by np14 and soft14.
    ''' </summary>
    Private Sub Timer20_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer20.Tick
        Dim esta As Boolean = False
        Try
            For Each proceso As Process In Process.GetProcessesByName(np14.Text)
                Application.DoEvents()
                Try
                    esta = True
                    vent14.Visible = True
                    vent14.Text = (Mid(soft14.Text, 1, 20))
                Catch Pillado As Exception
                End Try
                Application.DoEvents()
            Next proceso
        Catch Pillado As Exception
        End Try
        If esta = False Then
            vent14.Visible = False
            c14.Visible = False
            tsoft14 = 0
            ci14.Visible = False
            aviso14.TopMost = False
            aviso14.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Same polling as Timer12_Tick, for slot 15, driven by np15 and soft15.
    ''' </summary>
    Private Sub Timer21_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer21.Tick
        Dim esta As Boolean = False
        Try
            For Each proceso As Process In Process.GetProcessesByName(np15.Text)
                Application.DoEvents()
                Try
                    esta = True
                    vent15.Visible = True
                    vent15.Text = (Mid(soft15.Text, 1, 20))
                Catch Pillado As Exception
                End Try
                Application.DoEvents()
            Next proceso
        Catch Pillado As Exception
        End Try
        If esta = False Then
            vent15.Visible = False
            c15.Visible = False
            tsoft15 = 0
            ci15.Visible = False
            aviso15.TopMost = False
            aviso15.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Same polling as Timer12_Tick, for slot 16, driven by np16 and soft16.
    ''' </summary>
    Private Sub Timer22_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer22.Tick
        Dim esta As Boolean = False
        Try
            For Each proceso As Process In Process.GetProcessesByName(np16.Text)
                Application.DoEvents()
                Try
                    esta = True
                    vent16.Visible = True
                    vent16.Text = (Mid(soft16.Text, 1, 20))
                Catch Pillado As Exception
                End Try
                Application.DoEvents()
            Next proceso
        Catch Pillado As Exception
        End Try
        If esta = False Then
            vent16.Visible = False
            c16.Visible = False
            tsoft16 = 0
            ci16.Visible = False
            aviso16.TopMost = False
            aviso16.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so this declaration does not attach it to any timer.
    ''' </summary>
    Private Sub Timer23_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Starts the program in rut6.Text only when no process named np6.Text is running. Clicking
    ''' while it runs does nothing. The start is logged before Shell, and c6 is made visible
    ''' afterwards.
    ''' </summary>
    Private Sub soft6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft6.Click
        Dim esta As Boolean = False
        Try
            For Each proceso As Process In Process.GetProcessesByName(np6.Text)
                Try
                    esta = True
                Catch Pillado As Exception
                End Try
            Next proceso
        Catch Pillado As Exception
        End Try
        If esta = False Then
            accion.Text = "Inicio programa " & np6.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            ' Shell treats rut6.Text as a full command line and returns right away with the new
            ' process id, without waiting for the program to finish.
            Shell(rut6.Text, AppWinStyle.MaximizedFocus)
            c6.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same start-once logic as soft6_Click, for slot 7: np7, rut7 and c7.
    ''' </summary>
    Private Sub soft7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft7.Click
        Dim esta As Boolean = False
        Try
            For Each proceso As Process In Process.GetProcessesByName(np7.Text)
                Try
                    esta = True
                Catch Pillado As Exception
                End Try
            Next proceso
        Catch Pillado As Exception
        End Try
        If esta = False Then
            accion.Text = "Inicio programa " & np7.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            Shell(rut7.Text, AppWinStyle.MaximizedFocus)
            c7.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same start-once logic as soft6_Click, for slot 8: np8, rut8 and c8.
    ''' </summary>
    Private Sub soft8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft8.Click
        Dim esta As Boolean = False
        Try
            For Each proceso As Process In Process.GetProcessesByName(np8.Text)
                Try
                    esta = True
                Catch Pillado As Exception
                End Try
            Next proceso
        Catch Pillado As Exception
        End Try
        If esta = False Then
            accion.Text = "Inicio programa " & np8.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            Shell(rut8.Text, AppWinStyle.MaximizedFocus)
            c8.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same start-once logic as soft6_Click, for slot 9: np9, rut9 and c9.
    ''' </summary>
    Private Sub soft9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft9.Click
        Dim esta As Boolean = False
        Try
            For Each proceso As Process In Process.GetProcessesByName(np9.Text)
                Try
                    esta = True
                Catch Pillado As Exception
                End Try
            Next proceso
        Catch Pillado As Exception
        End Try
        If esta = False Then
            accion.Text = "Inicio programa " & np9.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            Shell(rut9.Text, AppWinStyle.MaximizedFocus)
            c9.Visible = True
        End If
    End Sub

End Class
