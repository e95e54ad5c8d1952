Public Class listinci
    ''' <summary>
    ''' linci holds "id - descripcion", so Val gives the chosen type's id. regincidencia locks the
    ''' session; the form closes so the next card log-in (Button1 of Form1) can record the incidence.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.inci = Val(linci.Text)
        Form1.regincidencia()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
