Public Class secciones

    Private Sub depsec_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles depsec.SelectedIndexChanged
        Form1.showgrid3()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.nuevaseccion()
        Form1.showgrid3()
        Form1.ultid3()
    End Sub

    Private Sub DataGrid3_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellClick
        If e.RowIndex >= 0 Then
            ' ndepartamento holds the department's position in the list (see nuevaseccion).
            codseccionn.Text = DataGrid3.Rows(e.RowIndex).Cells("id").Value.ToString
            descseccionn.Text = DataGrid3.Rows(e.RowIndex).Cells("seccion").Value.ToString
            depsecn.SelectedIndex = Val(DataGrid3.Rows(e.RowIndex).Cells("ndepartamento").Value.ToString)
            guarsec.Enabled = True
        End If
    End Sub

    Private Sub guarsec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles guarsec.Click
        Form1.guardardseccion()
        Form1.showgrid3()
    End Sub

End Class
