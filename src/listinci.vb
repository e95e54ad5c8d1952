Public Class listinci
    ''' <summary>
    ''' linci holds "id - descripcion", so Val gives the chosen type's id. regincidencia locks the
    ''' session; the form closes so the next card log-in (Button1 of Form1) can record the incidence.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Index 0 is the prompt entry, not a type: said in Form1's event list, as the reports do.
        If linci.SelectedIndex = 0 Then
            Select Case Form1.idioma
                Case 0
                    Form1.ListBox1.Items.Add("Por favor Escoja Tipo de Incidencia")
                Case 1
                    Form1.ListBox1.Items.Add("Please, Select Type of Incidence")
            End Select
            Exit Sub
        End If
        Form1.inci = Val(linci.Text)
        Form1.regincidencia()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
