Imports MySql.Data
Imports MySql.Data.MySqlClient ' Esta librería es obligatoria cuando se trabaja con mysql
Imports System.IO
Imports System.Web
Imports System.Management

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub soft10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft10.Click
        Dim encontrado As Boolean = False

        Try
            ' Only checks whether a process with this name, given without ".exe", is already
            ' running. If one is, the click does nothing, so this handler never starts a second
            ' copy.
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(np10.Text)
                Try
                    encontrado = True
                Catch
                End Try
            Next
        Catch
        End Try

        ' The action is written against the code in textcompro before the program is launched. The
        ' close button is shown only after Shell returns.
        If (encontrado = False) Then
            accion.Text = "Inicio programa " & np10.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            Shell(rut10.Text, AppWinStyle.MaximizedFocus)
            c10.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same running check, log entry and launch as soft10_Click, for slot 11.
    ''' </summary>
    Private Sub soft11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft11.Click
        Dim encontrado As Boolean = False

        Try
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(np11.Text)
                Try
                    encontrado = True
                Catch
                End Try
            Next
        Catch
        End Try

        If (encontrado = False) Then
            accion.Text = "Inicio programa " & np11.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            Shell(rut11.Text, AppWinStyle.MaximizedFocus)
            c11.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same as soft10_Click, for slot 12.
    ''' </summary>
    Private Sub soft12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft12.Click
        Dim encontrado As Boolean = False

        Try
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(np12.Text)
                Try
                    encontrado = True
                Catch
                End Try
            Next
        Catch
        End Try

        If (encontrado = False) Then
            accion.Text = "Inicio programa " & np12.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            Shell(rut12.Text, AppWinStyle.MaximizedFocus)
            c12.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same as soft10_Click, for slot 13.
    ''' </summary>
    Private Sub soft13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft13.Click
        Dim encontrado As Boolean = False

        Try
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(np13.Text)
                Try
                    encontrado = True
                Catch
                End Try
            Next
        Catch
        End Try

        If (encontrado = False) Then
            accion.Text = "Inicio programa " & np13.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            Shell(rut13.Text, AppWinStyle.MaximizedFocus)
            c13.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Same as soft10_Click, for slot 14.
    ''' </summary>
    Private Sub soft14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft14.Click
        Dim encontrado As Boolean = False

        Try
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(np14.Text)
                Try
                    encontrado = True
                Catch
                End Try
            Next
        Catch
        End Try

        If (encontrado = False) Then
            accion.Text = "Inicio programa " & np14.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            Shell(rut14.Text, AppWinStyle.MaximizedFocus)
            c14.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same as soft10_Click, for slot 15.
    ''' </summary>
    Private Sub soft15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft15.Click
        Dim encontrado As Boolean = False

        Try
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(np15.Text)
                Try
                    encontrado = True
                Catch
                End Try
            Next
        Catch
        End Try

        If (encontrado = False) Then
            accion.Text = "Inicio programa " & np15.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            Shell(rut15.Text, AppWinStyle.MaximizedFocus)
            c15.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same as soft10_Click, for slot 16.
    ''' </summary>
    Private Sub soft16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft16.Click
        Dim encontrado As Boolean = False

        Try
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(np16.Text)
                Try
                    encontrado = True
                Catch
                End Try
            Next
        Catch
        End Try

        If (encontrado = False) Then
            accion.Text = "Inicio programa " & np16.Text
            anotar_fichaje(textcompro.Text, accion.Text)
            Shell(rut16.Text, AppWinStyle.MaximizedFocus)
            c16.Visible = True
        End If
    End Sub

    Private Sub c16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c16.Click
        Try
            ' Every running process with this name is killed, with one log entry for each. If none
            ' is running, nothing is logged and the slot's controls stay as they are.
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(np16.Text)
                accion.Text = "Fin programa " & np16.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
                ' The slot reset below runs inside the loop after Kill. If Kill throws, the Catch
                ' ends the loop and the rest of the reset is skipped.
                proceso.Kill()
                vent16.Visible = False
                c16.Visible = False
                ' tsoft16 is set back to 0, and aviso16 is taken off top-most and hidden along
                ' with the slot's close controls.
                tsoft16 = 0
                ci16.Visible = False
                aviso16.TopMost = False
                aviso16.Hide()
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same kill, log and reset steps as c16_Click, for slot 6.
    ''' </summary>
    Private Sub c6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c6.Click
        Try
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(np6.Text)
                accion.Text = "Fin programa " & np6.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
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
    ''' Same as c16_Click, for slot 7.
    ''' </summary>
    Private Sub c7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c7.Click
        Try
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(np7.Text)
                accion.Text = "Fin programa " & np7.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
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
    ''' Same as c16_Click, for slot 8.
    ''' </summary>
    Private Sub c8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c8.Click
        Try
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(np8.Text)
                accion.Text = "Fin programa " & np8.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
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
    ''' Same as c16_Click, for slot 9.
    ''' </summary>
    Private Sub c9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c9.Click
        Try
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(np9.Text)
                accion.Text = "Fin programa " & np9.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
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
    ''' Same as c16_Click, for slot 10.
    ''' </summary>
    Private Sub c10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c10.Click
        Try
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(np10.Text)
                accion.Text = "Fin programa " & np10.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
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
    ''' Same as c16_Click, for slot 11.
    ''' </summary>
    Private Sub c11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c11.Click
        Try
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(np11.Text)
                accion.Text = "Fin programa " & np11.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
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
    ''' Same as c16_Click, for slot 12.
    ''' </summary>
    Private Sub c12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c12.Click
        Try
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(np12.Text)
                accion.Text = "Fin programa " & np12.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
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
    ''' Same as c16_Click, for slot 13.
    ''' </summary>
    Private Sub c13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c13.Click
        Try
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(np13.Text)
                accion.Text = "Fin programa " & np13.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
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
    ''' Same as c16_Click, for slot 14.
    ''' </summary>
    Private Sub c14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c14.Click
        Try
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(np14.Text)
                accion.Text = "Fin programa " & np14.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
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
    ''' Same as c16_Click, for slot 15.
    ''' </summary>
    Private Sub c15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c15.Click
        Try
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(np15.Text)
                accion.Text = "Fin programa " & np15.Text & " manual"
                anotar_fichaje(textcompro.Text, accion.Text)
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

    '==========================================================================================================================================

    '==========================================================================================================================================
    '=====Comprobar estacio HDD=======
    Public Sub check_max_drive()
        ' Sets PB1's range and value from drive C:. It must run before Timer2 starts updating the
        ' bar.
        For Each d As IO.DriveInfo In IO.DriveInfo.GetDrives()
            ' The name is compared in both letter cases. IsReady is checked first because the size
            ' properties throw on a drive that is not ready.
            If d.Name = "c:\" Or d.Name = "C:\" Then
                If d.IsReady = True Then
                    ' Sizes are turned into gigabytes by dividing by 1024 three times. Assigning
                    ' the Double to an Integer property rounds to the nearest whole number, so
                    ' 120.6 GB of capacity gives a Maximum of 121.
                    PB1.Maximum = (d.TotalSize / 1024 / 1024 / 1024)
                    PB1.Minimum = 0
                    ' Maximum is set before Value so that Value stays within the range. With 120.6
                    ' GB free the bar gets 121, while the label below truncates with Int and shows
                    ' "120 Gb".
                    PB1.Value = (d.TotalFreeSpace / 1024 / 1024 / 1024)
                    Label23.Text = Int(d.TotalFreeSpace / 1024 / 1024 / 1024) & " Gb"
                End If
            End If
        Next

    End Sub

    ''''''=====eventos de tiempo ========''''''''''''

    Private Sub Timer23_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    '=========================================================================================

    '========================Uso CPU=====================================================
    Private Enum AlgoritmoDeEncriptacion
        MD5
        SHA
        TRIPLE_DESC
    End Enum
    Private Structure POINTAPI
        Dim x As Long
        Dim y As Long
    End Structure

    ' <summary>
    ' Delegado de la función de CICLO.
    ' </summary>

    Public Delegate Function CallBack(ByVal hwnd As Integer, ByVal lParam As Integer) As Boolean


    ''' <summary>
    ''' Returns the processor load in percent, averaged over all processors.
    ''' </summary>
    Public Function USO_CPU() As Integer
        ' If the WMI query or a late-bound member fails, the error is swallowed and the function
        ' returns 0, the Integer default.
        Try
            Dim MOS As Object
            Dim c As Object
            Dim porcentaje As Integer
            ' Win32_Processor is read through the WMI moniker with late binding, so Count and
            ' LoadPercentage are resolved only at run time.
            MOS = GetObject("winmgmts:").InstancesOf("Win32_Processor")
            For Each c In MOS
                ' With several processors the loads are summed and then averaged with integer
                ' division. For example, 50, 40 and 35 give 125 \ 3 = 41. With one processor its
                ' load is used as it is.
                If (MOS.Count > 1) Then
                    porcentaje += c.LoadPercentage
                Else
                    porcentaje = c.LoadPercentage
                End If
            Next
            If (MOS.Count > 1) Then
                porcentaje \= MOS.Count
                MOS = Nothing
                c = Nothing
            End If
            Return porcentaje
        Catch

        End Try
    End Function

    '=========================================================================================================================
    Private Sub Label41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label41.Click

    End Sub

    Private Sub Timer2_Tick1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Timer2_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick


        ' DoEvents lets pending UI messages run between the drive and WMI queries, so the form
        ' keeps responding during each tick.
        Application.DoEvents()
        '''''''''''''''========Verificar HDD=========================================
        Try
            For Each d As IO.DriveInfo In IO.DriveInfo.GetDrives()
                Application.DoEvents()
                If d.Name = "c:\" Or d.Name = "C:\" Then
                    If d.IsReady = True Then
                        ' Only Value is refreshed here, so PB1.Maximum must already hold the disk
                        ' size set by check_max_drive. A Value above Maximum throws, and the Catch
                        ' then skips the CPU update for this tick too.
                        PB1.Value = (d.TotalFreeSpace / 1024 / 1024 / 1024)
                        Label23.Text = Int(d.TotalFreeSpace / 1024 / 1024 / 1024) & " Gb"
                    End If
                End If
                Application.DoEvents()
            Next

            ' use keeps the last reading. PB2.Value throws if the reading falls outside the bar's
            ' range, and the Catch absorbs that.
            use = USO_CPU()
            Label22.Text = use & " %"
            PB2.Value = use
            Application.DoEvents()
        Catch

        End Try

    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        ' Answering No leaves every program and this form running.
        If MessageBox.Show("¿Desea Salir y Cerrar DSC?", "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then Exit Sub

        Try
            ' Kills every process named BELREZA, which can include this application itself. End then
            ' stops the program at once without raising FormClosing or FormClosed.
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName("BELREZA")
                proceso.Kill()
            Next

        Catch
        End Try


        End

    End Sub

    Private Sub Timer6_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        ' Called on every Timer6 tick, so the lock is applied again for as long as the timer stays
        ' enabled.
        bloq_teclado_rat.Bloquear(5, 10)
    End Sub

    Private Sub Timer23_Tick_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer23.Tick
        ' The card reader is polled on every Timer23 tick with the argument "fichaje".
        leer_tarjeta("fichaje")


    End Sub

    Private Sub Timer24_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer24.Tick
        ' Flips iad's visibility on each tick, so it blinks at the Timer24 interval.
        If iad.Visible = True Then iad.Visible = False Else iad.Visible = True

    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick

        ' es_admin starts as False, so the list can only be cleared once it has been set. Everyone
        ' else gets a beep.
        If es_admin = True Then
            If MessageBox.Show("¿Desea Borrar los datos de la ventana eventos?", "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then Exit Sub

            ' Clears only the items shown in ListBox1.
            ListBox1.Items.Clear()
        Else
            Beep()
        End If

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    '=================================================================
End Class
