Public Class confisoftware

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.nuevoterminal()
    End Sub

    Private Sub DataGrid2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid2.CellClick
        If e.RowIndex >= 0 Then
            Dim fila As DataGridViewRow = DataGrid2.Rows(e.RowIndex)
            coddepartamenton.Text = fila.Cells("id").Value.ToString
            descdepartamenton.Text = fila.Cells("nombre").Value.ToString
            ' ruta is stored with "=" for "\" and "|" for "/" (nuevoterminal); shown as typed.
            TextBox2.Text = Replace(Replace(fila.Cells("ruta").Value.ToString, "=", "\"), "|", "/")
            TextBox4.Text = fila.Cells("nombre_proceso").Value.ToString
            TextBox6.Text = fila.Cells("min_max").Value.ToString
            CheckBox2.Checked = (fila.Cells("soft_simpel").Value.ToString = "1")
            guardep.Enabled = True
        End If
    End Sub

    Private Sub guardep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles guardep.Click
        Form1.guardarterminal()
    End Sub

End Class
