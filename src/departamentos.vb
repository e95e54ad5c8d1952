Public Class departamentos

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.nuevodepartamento()
    End Sub

    Private Sub DataGrid2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid2.CellClick
        If e.RowIndex >= 0 Then
            coddepartamenton.Text = DataGrid2.Rows(e.RowIndex).Cells("id").Value.ToString
            descdepartamenton.Text = DataGrid2.Rows(e.RowIndex).Cells("descripcion").Value.ToString
            guardep.Enabled = True
        End If
    End Sub

    Private Sub guardep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles guardep.Click
        Form1.guardardepartamento()
    End Sub

End Class
