Imports System.Net.NetworkInformation
Imports System.Management
Imports System.IO.File
Imports MySql.Data.MySqlClient


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "cliente_ayuda"

#End Region

    ''' <summary>
    ''' Restores the normal desktop by starting the Windows shell and passing 0 for the
    ''' DisableTaskmgr policy named by RAMA_REGISTRO.
    ''' </summary>
    Private Sub Button10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Timer3.Enabled = False
        Shell("explorer.exe")
        Grabar_Registro(RAMA_REGISTRO, 0)
    End Sub

    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Grabar_Registro(RAMA_REGISTRO, 0)
    End Sub

    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ListBox1.Items.Add(start_Up(True))
    End Sub

    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ListBox1.Items.Add(start_Up(False))
    End Sub

    Private Sub SoftwareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoftwareToolStripMenuItem.Click
        ultiterm()
        showgridterm()
        confisoftware.ShowDialog()

    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        hora.Text = Now.ToString
        Application.DoEvents()
    End Sub

    Private Sub SalirYCerrarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirYCerrarToolStripMenuItem.Click
        If MessageBox.Show("¿Desea Salir y Apagar el sistema?", "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub
        ' Settings are saved here because End stops the process at once and skips the form closing
        ' events that would otherwise save them.
        My.Settings.Save()
        ' -s shuts down, -f forces running programs closed, and -t 00 gives no delay.
        Shell("shutdown.exe -s -f -t 00")
        End
    End Sub

    Private Sub SalirYReiniciarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirYReiniciarToolStripMenuItem.Click
        If MessageBox.Show("¿Desea Salir y Reiniciar el sistema?", "Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub
        My.Settings.Save()
        ' -r restarts, with the same flags as shutdown.
        Shell("shutdown.exe -r -f -t 00 ")
        End
    End Sub

    Private Sub soft1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soft1.Click
        Dim encontrado As Boolean = False
        Try
            ' GetProcessesByName takes the name without ".exe", and any match counts as already
            ' running. If the lookup throws, encontrado stays False and the program is started.
            For Each proceso As Process In Process.GetProcessesByName(np1.Text)
                Try
                    encontrado = True
                Catch ex As Exception


                End Try

            Next
        Catch

        End Try
        If encontrado = False Then
            accion.Text = "Inicio programa " & np1.Text

            ' The launch is recorded first, so a record exists even if Shell then fails.
            anotar_fichaje(textcompro.Text, accion.Text)
            Shell(rut1.Text, AppWinStyle.MaximizedFocus)
            C1.Visible = True
        End If
    End Sub

End Class
