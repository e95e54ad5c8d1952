' Manages external programs that the form launches, tracks and closes through numbered slots. Each
' slot N ties together a process name (npN), a launch path (rutN), a start button (softN), a close
' button (CN or cN), a window item (ventN), a value tsoftN, an indicator (ciN) and a warning form
' (avisoN or aviso). Start handlers call anotar_fichaje and run the program only when no process
' with that name is running. Per-slot timers poll for the process and reset the slot's controls
' once it is gone. Close buttons and the cerra_pN helpers kill the matching processes. Timer7
' counts down the session; when time runs out it logs the event, locks the form and calls cerra_p1
' through cerra_p16.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Management
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles slot 4's close button. GetProcessesByName matches on np4.Text, a process name
    ''' without the ".exe" extension, and every matching instance gets its own log entry, kill and
    ''' reset. If nothing matches, the loop body never runs, so nothing is logged and the controls
    ''' stay as they are. Any exception, such as a kill on a process that has already exited, drops
    ''' out of the loop through the empty Catch, which can leave later instances running.
    ''' </summary>
    Private Sub C4_Click(sender As Object, e As EventArgs) Handles C4.Click
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np4.Text)
            Dim proceso As Process
            For Each proceso In aProcesses


                ' accion.Text is set before anotar_fichaje because that label's text is what gets
                ' passed to the log.
                accion.Text = "Fin programa " & np4.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)

                ' The log entry is written before Kill, so the entry exists even if the kill then
                ' throws.
                proceso.Kill()
                vent4.Visible = False
                C4.Visible = False
                ' The lines below apply the same slot-4 reset that cerra_p4 and Timer10_Tick use:
                ' hide the window item, close button and indicator, set tsoft4 to 0, and drop and
                ' hide the warning form.
                tsoft4 = 0

                ci4.Visible = False
                aviso4.TopMost = False
                aviso4.Hide()
            Next

        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Slot 1 version of the manual close. It has the same log-then-kill order per instance, and
    ''' its warning form is aviso rather than aviso1.
    ''' </summary>
    Private Sub C1_Click(sender As Object, e As EventArgs) Handles C1.Click
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np1.Text)
            Dim proceso As Process
            For Each proceso In aProcesses

                accion.Text = "Fin programa " & np1.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)

                proceso.Kill()

                vent1.Visible = False
                C1.Visible = False
                tsoft1 = 0

                ci1.Visible = False
                aviso.TopMost = False
                aviso.Hide()
            Next

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Kills slot 1's processes and resets its controls without writing a log entry. Timer7_Tick
    ''' calls it when the session expires, and a single "Fin sesion exceso tiempo" entry covers all
    ''' of those kills. With no matching process it changes nothing.
    ''' </summary>
    Private Sub cerra_p1()
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np1.Text)
            Dim proceso As Process
            For Each proceso In aProcesses


                ' Because the reset sits inside the loop, it runs only when at least one process
                ' was found.
                proceso.Kill()
                vent1.Visible = False
                C1.Visible = False
                tsoft1 = 0
                ci1.Visible = False
                aviso.TopMost = False
                aviso.Hide()
            Next

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Silent close for slot 2. It mirrors cerra_p1 with np2, vent2, C2, tsoft2, ci2 and aviso2.
    ''' </summary>
    Private Sub cerra_p2()
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np2.Text)
            Dim proceso As Process
            For Each proceso In aProcesses


                proceso.Kill()
                vent2.Visible = False
                C2.Visible = False
                tsoft2 = 0
                ci2.Visible = False
                aviso2.TopMost = False
                aviso2.Hide()
            Next

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Silent close for slot 3, with the same pattern as cerra_p1.
    ''' </summary>
    Private Sub cerra_p3()
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np3.Text)
            Dim proceso As Process
            For Each proceso In aProcesses


                proceso.Kill()
                vent3.Visible = False
                C3.Visible = False
                tsoft3 = 0
                ci3.Visible = False
                aviso3.TopMost = False
                aviso3.Hide()
            Next

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Silent close for slot 4. It performs the same kill and reset as C4_Click but writes no log
    ''' entry.
    ''' </summary>
    Private Sub cerra_p4()
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np4.Text)
            Dim proceso As Process
            For Each proceso In aProcesses


                proceso.Kill()
                vent4.Visible = False
                C4.Visible = False
                tsoft4 = 0
                ci4.Visible = False
                aviso4.TopMost = False
                aviso4.Hide()
            Next

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Silent close for slot 5, the last slot whose close button uses an upper-case C.
    ''' </summary>
    Private Sub cerra_p5()
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np5.Text)
            Dim proceso As Process
            For Each proceso In aProcesses


                proceso.Kill()
                vent5.Visible = False
                C5.Visible = False
                tsoft5 = 0
                ci5.Visible = False
                aviso5.TopMost = False
                aviso5.Hide()
            Next

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Silent close for slot 6. From this slot on, the close buttons are named with a lower-case c
    ''' (c6 and up).
    ''' </summary>
    Private Sub cerra_p6()
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np6.Text)
            Dim proceso As Process
            For Each proceso In aProcesses


                proceso.Kill()
                vent6.Visible = False
                c6.Visible = False
                tsoft6 = 0
                ci6.Visible = False
                aviso6.TopMost = False
                aviso6.Hide()
            Next

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Silent close for slot 7, with the same pattern as the other helpers.
    ''' </summary>
    Private Sub cerra_p7()
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np7.Text)
            Dim proceso As Process
            For Each proceso In aProcesses


                proceso.Kill()
                vent7.Visible = False
                c7.Visible = False
                tsoft7 = 0
                ci7.Visible = False
                aviso7.TopMost = False
                aviso7.Hide()
            Next

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Silent close for slot 8.
    ''' </summary>
    Private Sub cerra_p8()
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np8.Text)
            Dim proceso As Process
            For Each proceso In aProcesses


                proceso.Kill()
                vent8.Visible = False
                c8.Visible = False
                tsoft8 = 0
                ci8.Visible = False
                aviso8.TopMost = False
                aviso8.Hide()
            Next

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Silent close for slot 9.
    ''' </summary>
    Private Sub cerra_p9()
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np9.Text)
            Dim proceso As Process
            For Each proceso In aProcesses


                proceso.Kill()
                vent9.Visible = False
                c9.Visible = False
                tsoft9 = 0
                ci9.Visible = False
                aviso9.TopMost = False
                aviso9.Hide()
            Next

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Silent close for slot 10.
    ''' </summary>
    Private Sub cerra_p10()
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np10.Text)
            Dim proceso As Process
            For Each proceso In aProcesses


                proceso.Kill()
                vent10.Visible = False
                c10.Visible = False
                tsoft10 = 0
                ci10.Visible = False
                aviso10.TopMost = False
                aviso10.Hide()
            Next

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Silent close for slot 11.
    ''' </summary>
    Private Sub cerra_p11()
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np11.Text)
            Dim proceso As Process
            For Each proceso In aProcesses


                proceso.Kill()
                vent11.Visible = False
                c11.Visible = False
                tsoft11 = 0
                ci11.Visible = False
                aviso11.TopMost = False
                aviso11.Hide()
            Next

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Silent close for slot 12.
    ''' </summary>
    Private Sub cerra_p12()
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np12.Text)
            Dim proceso As Process
            For Each proceso In aProcesses


                proceso.Kill()
                vent12.Visible = False
                c12.Visible = False
                tsoft12 = 0
                ci12.Visible = False
                aviso12.TopMost = False
                aviso12.Hide()
            Next

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Silent close for slot 13.
    ''' </summary>
    Private Sub cerra_p13()
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np13.Text)
            Dim proceso As Process
            For Each proceso In aProcesses


                proceso.Kill()
                vent13.Visible = False
                c13.Visible = False
                tsoft13 = 0
                ci13.Visible = False
                aviso13.TopMost = False
                aviso13.Hide()
            Next

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Silent close for slot 14.
    ''' </summary>
    Private Sub cerra_p14()
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np14.Text)
            Dim proceso As Process
            For Each proceso In aProcesses


                proceso.Kill()
                vent14.Visible = False
                c14.Visible = False
                tsoft14 = 0
                ci14.Visible = False
                aviso14.TopMost = False
                aviso14.Hide()
            Next

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Silent close for slot 15.
    ''' </summary>
    Private Sub cerra_p15()
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np15.Text)
            Dim proceso As Process
            For Each proceso In aProcesses


                proceso.Kill()
                vent15.Visible = False
                c15.Visible = False
                tsoft15 = 0
                ci15.Visible = False
                aviso15.TopMost = False
                aviso15.Hide()
            Next

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Silent close for slot 16, the last helper called during session expiry.
    ''' </summary>
    Private Sub cerra_p16()
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np16.Text)
            Dim proceso As Process
            For Each proceso In aProcesses


                proceso.Kill()
                vent16.Visible = False
                c16.Visible = False
                tsoft16 = 0
                ci16.Visible = False
                aviso16.TopMost = False
                aviso16.Hide()
            Next

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Runs the session countdown. Each tick adds 1 to ses_Sesion and recomputes the remaining time
    ''' as seg_ses minus ses_Sesion. The result is stored as text in seg_rest_Se and read back with
    ''' Int for the checks below. Example: with seg_ses at "300", tick 250 leaves 50 and shows the
    ''' warning, ticks 251 to 298 update it, and tick 299 leaves 1 and ends the session.
    ''' </summary>
    Private Sub Timer7_Tick(sender As Object, e As EventArgs) Handles Timer7.Tick
        ses_Sesion = ses_Sesion + 1
        seg_rest_Se.Text = Int(seg_ses.Text) - ses_Sesion

        ' The check uses equality, so the warning form is shown and the beep sounds on only one
        ' tick. If the countdown starts below 50, the form is never shown here, although its
        ' labels are still written.
        If Int(seg_rest_Se.Text) = 50 Then
            aviso_ses.TopMost = True
            aviso_ses.Show()
            aviso_ses.ses.Text = textcompro2.Text
            aviso_ses.seg.Text = seg_rest_Se.Text
            Beep()
        End If


        ' Below 50 the code only refreshes the user name and seconds on aviso_ses, which the
        ' 50-second branch has already shown.
        If Int(seg_rest_Se.Text) < 50 Then

            aviso_ses.ses.Text = textcompro2.Text
            aviso_ses.seg.Text = seg_rest_Se.Text
        End If
        ' Pumps pending messages so the updated countdown is painted before the possibly long
        ' shutdown that follows.
        Application.DoEvents()

        ' Expiry fires only when the remaining time equals exactly 1, one tick before zero. A
        ' remaining value that never lands on 1 never triggers it.
        If Int(seg_rest_Se.Text) = 1 Then

            ' The log entry is written while textcompro still holds the current user, so it is
            ' recorded under that user before the field is cleared.
            accion.Text = "Fin sesion exceso tiempo"
            anotar_fichaje(textcompro.Text, accion.Text)

            ' "----" and "Desconocido" mark the form as having no logged-in user.
            textcompro.Text = "----"
            textcompro2.Text = "Desconocido"
            est_Sis.Text = "Sitema Bloqueado: Logeado: Exceso de tiempo"
            ' Disabling the timer stops further ticks from running this shutdown again.
            Timer7.Enabled = False

            Button2.Visible = False

            ' Clearing es_admin and hiding the configuration, schedule, database, clock-in,
            ' department and user menus leaves only the login button (Button1) reachable.
            es_admin = False

            Button1.Visible = True
            Label19.Visible = False
            GroupBox7.Visible = False
            GroupBox8.Visible = False
            seg_rest_Se.Visible = False
            GroupBox6.Visible = False
            ConfiguracionToolStripMenuItem.Visible = False
            HorariosToolStripMenuItem.Visible = False
            BaseDeDatosToolStripMenuItem.Visible = False
            FichajesToolStripMenuItem.Visible = False
            DepartamentosToolStripMenuItem.Visible = False
            UsuariosToolStripMenuItem.Visible = False
            ' Repaints the locked form before the slot processes are killed.
            Application.DoEvents()
            ' Each cerra_pN call has its own Try, so a failure in one slot does not stop the
            ' remaining slots from being closed.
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

            ' The warning form is hidden only after all slots are closed, and the remaining time
            ' is shown as "0".
            aviso_ses.TopMost = False
            aviso_ses.Hide()
            seg_rest_Se.Text = "0"
        End If


    End Sub
    ''' <summary>
    ''' Starts slot 2's program only if no process named np2.Text is running, so this button never
    ''' adds a second instance. encontrado becomes True as soon as the loop sees any match.
    ''' </summary>
    Private Sub soft2_Click(sender As Object, e As EventArgs) Handles soft2.Click
        Dim encontrado As Boolean = False
        Try

            Dim aProcesses As Process() = Process.GetProcessesByName(np2.Text)
            Dim proceso As Process
            For Each proceso In aProcesses
                ' The inner Try wraps only the flag assignment. The outer Try covers the process
                ' lookup, and if that throws, encontrado stays False and a launch is attempted.
                Try

                    encontrado = True

                Catch

                End Try

            Next
        Catch

        End Try
        If encontrado = False Then

            ' The start is logged before Shell, so the entry is written even if the launch then
            ' fails. Shell sits outside any Try in this handler.
            accion.Text = "Inicio programa " & np2.Text
            anotar_fichaje(textcompro.Text, accion.Text)

            ' Shell runs the command in rut2.Text maximized with focus, and C2 is shown so the
            ' program can be closed manually.
            Shell(rut2.Text, AppWinStyle.MaximizedFocus)
            C2.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Start handler for slot 3, with the same run-only-if-absent logic as soft2_Click.
    ''' </summary>
    Private Sub soft3_Click(sender As Object, e As EventArgs) Handles soft3.Click
        Dim encontrado As Boolean = False
        Try

            Dim aProcesses As Process() = Process.GetProcessesByName(np3.Text)
            Dim proceso As Process
            For Each proceso In aProcesses
                Try

                    encontrado = True

                Catch

                End Try

            Next
        Catch

        End Try
        If encontrado = False Then


            accion.Text = "Inicio programa " & np3.Text
            anotar_fichaje(textcompro.Text, accion.Text)

            Shell(rut3.Text, AppWinStyle.MaximizedFocus)
            C3.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Start handler for slot 4. Its close button C4 is handled by C4_Click.
    ''' </summary>
    Private Sub soft4_Click(sender As Object, e As EventArgs) Handles soft4.Click
        Dim encontrado As Boolean = False
        Try

            Dim aProcesses As Process() = Process.GetProcessesByName(np4.Text)
            Dim proceso As Process
            For Each proceso In aProcesses
                Try

                    encontrado = True

                Catch

                End Try

            Next
        Catch

        End Try
        If encontrado = False Then


            accion.Text = "Inicio programa " & np4.Text
            anotar_fichaje(textcompro.Text, accion.Text)

            Shell(rut4.Text, AppWinStyle.MaximizedFocus)
            C4.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Start handler for slot 5, the last start handler defined here.
    ''' </summary>
    Private Sub soft5_Click(sender As Object, e As EventArgs) Handles soft5.Click
        Dim encontrado As Boolean = False
        Try

            Dim aProcesses As Process() = Process.GetProcessesByName(np5.Text)
            Dim proceso As Process
            For Each proceso In aProcesses
                Try

                    encontrado = True

                Catch

                End Try

            Next
        Catch

        End Try
        If encontrado = False Then


            accion.Text = "Inicio programa " & np5.Text
            anotar_fichaje(textcompro.Text, accion.Text)

            Shell(rut5.Text, AppWinStyle.MaximizedFocus)
            C5.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Manual close for slot 2. Like C1_Click, it logs each matching instance before killing it and
    ''' then resets slot 2.
    ''' </summary>
    Private Sub C2_Click(sender As Object, e As EventArgs) Handles C2.Click
        Try
            Dim aProcesses As Process() = Process.GetProcessesByName(np2.Text)
            Dim proceso As Process
            For Each proceso In aProcesses


                accion.Text = "Fin programa " & np2.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)

                proceso.Kill()

                vent2.Visible = False
                C2.Visible = False
                tsoft2 = 0
                ci2.Visible = False
                aviso2.TopMost = False
                aviso2.Hide()
            Next

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Polls slot 1. While any process named np1.Text exists, vent1 is shown with the first 20
    ''' characters of soft1.Text; for example, a 29-character label is cut to its first 20. When
    ''' none is found, it applies the same reset as cerra_p1, which also covers programs the user
    ''' closed from their own window.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Dim encontrado As Boolean = False
        Try

            Dim aProcesses As Process() = Process.GetProcessesByName(np1.Text)
            Dim proceso As Process
            For Each proceso In aProcesses
                ' DoEvents before and after each iteration keeps the form responsive while the
                ' timer handler runs on the UI thread.
                Application.DoEvents()

                Try

                    encontrado = True
                    vent1.Visible = True
                    ' Mid is 1-based, so Mid(text, 1, 20) takes characters 1 to 20, or the whole
                    ' text if it is shorter.
                    vent1.Text = Mid(soft1.Text, 1, 20)
                Catch

                End Try
                Application.DoEvents()
            Next
        Catch

        End Try
        If encontrado = False Then

            vent1.Visible = False
            C1.Visible = False
            tsoft1 = 0
            ci1.Visible = False
            aviso.TopMost = False
            aviso.Hide()

        End If

    End Sub

    ''' <summary>
    ''' Restores the main window of every running instance of slot 1's program through ShowWindow
    ''' with SW_RESTORE. The handle is narrowed to Int32 to fit the declared signature.
    ''' </summary>
    Private Sub vent1_ButtonClick(sender As Object, e As EventArgs) Handles vent1.ButtonClick
        For Each proceso As Process In Process.GetProcessesByName(np1.Text)
            ShowWindow(proceso.MainWindowHandle.ToInt32, SW_RESTORE)
        Next
    End Sub

    ''' <summary>
    ''' ComboBox1 is emptied first, then EnumWindows calls fEnumWindowsCallBack once for each
    ''' top-level window, passing lParam 0.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        ComboBox1.Items.Clear()
        EnumWindows(AddressOf fEnumWindowsCallBack, 0)
    End Sub

    ''' <summary>
    ''' Polls slot 2 in the same way as Timer5_Tick, showing vent2 with up to 20 characters of
    ''' soft2.Text or resetting slot 2 when its process is gone.
    ''' </summary>
    Private Sub Timer8_Tick(sender As Object, e As EventArgs) Handles Timer8.Tick
        Dim encontrado As Boolean = False
        Try

            Dim aProcesses As Process() = Process.GetProcessesByName(np2.Text)
            Dim proceso As Process
            For Each proceso In aProcesses
                Application.DoEvents()

                Try

                    encontrado = True
                    vent2.Visible = True
                    vent2.Text = Mid(soft2.Text, 1, 20)
                Catch

                End Try
                Application.DoEvents()
            Next
        Catch

        End Try
        If encontrado = False Then

            vent2.Visible = False
            C2.Visible = False
            tsoft2 = 0
            ci2.Visible = False
            aviso2.TopMost = False
            aviso2.Hide()

        End If

    End Sub
    ''' <summary>
    ''' Polls slot 3. Its reset matches cerra_p3 but skips the kill, because no process was found.
    ''' </summary>
    Private Sub Timer9_Tick(sender As Object, e As EventArgs) Handles Timer9.Tick
        Dim encontrado As Boolean = False
        Try

            Dim aProcesses As Process() = Process.GetProcessesByName(np3.Text)
            Dim proceso As Process
            For Each proceso In aProcesses
                Application.DoEvents()

                Try

                    encontrado = True
                    vent3.Visible = True
                    vent3.Text = Mid(soft3.Text, 1, 20)
                Catch

                End Try
                Application.DoEvents()
            Next
        Catch

        End Try
        If encontrado = False Then

            vent3.Visible = False
            C3.Visible = False
            tsoft3 = 0
            ci3.Visible = False
            aviso3.TopMost = False
            aviso3.Hide()


        End If

    End Sub
    ''' <summary>
    ''' Polls slot 4. This is the same reset that C4_Click applies after a manual kill.
    ''' </summary>
    Private Sub Timer10_Tick(sender As Object, e As EventArgs) Handles Timer10.Tick
        Dim encontrado As Boolean = False
        Try

            Dim aProcesses As Process() = Process.GetProcessesByName(np4.Text)
            Dim proceso As Process
            For Each proceso In aProcesses
                Application.DoEvents()

                Try

                    encontrado = True
                    vent4.Visible = True
                    vent4.Text = Mid(soft4.Text, 1, 20)
                Catch

                End Try
                Application.DoEvents()
            Next
        Catch

        End Try
        If encontrado = False Then

            vent4.Visible = False
            C4.Visible = False
            tsoft4 = 0
            ci4.Visible = False
            aviso4.TopMost = False
            aviso4.Hide()


        End If

    End Sub
    ''' <summary>
    ''' Polls slot 5, the last slot with a polling timer defined here. It shows vent5 while np5.Text
    ''' is running and resets slot 5 otherwise.
    ''' </summary>
    Private Sub Timer11_Tick(sender As Object, e As EventArgs) Handles Timer11.Tick
        Dim encontrado As Boolean = False
        Try

            Dim aProcesses As Process() = Process.GetProcessesByName(np5.Text)
            Dim proceso As Process
            For Each proceso In aProcesses
                Application.DoEvents()

                Try

                    encontrado = True
                    vent5.Visible = True
                    vent5.Text = Mid(soft5.Text, 1, 20)
                Catch

                End Try
                Application.DoEvents()
            Next
        Catch

        End Try
        If encontrado = False Then

            vent5.Visible = False
            C5.Visible = False
            tsoft5 = 0
            ci5.Visible = False
            aviso5.TopMost = False
            aviso5.Hide()


        End If

    End Sub

End Class
