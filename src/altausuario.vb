''' <summary>
''' A data-entry form for a new person record with a name, card number, department, section and
''' schedule. Button2 requires a name and a card number, and in the Spanish path it can build the
''' card number by zero-padding the code field. It then rejects a card number that Form1.ex_TAR_cli
''' reports as already used, calls Form1.Guardaralta, resets every field and calls Form1.ultid. The
''' combo boxes reject typed input, and a department change hands off to Form1.llenarseccionesalta2.
''' </summary>
Public Class altausuario

    Private Sub altausuario_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form1.Focus()



    End Sub
    Private Sub altausuario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Close on a form shown with ShowDialog only hides it, so its instance and field values
        ' survive until shown again (Hide would leave Form1 disabled under Mono).
        Me.Close()
        Form1.Show()
        Form1.Focus()
    End Sub

    Private Sub departamentoALTA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles departamentoALTA.KeyPress
        ' Assigning "" to a Char gives the null character, so each keystroke is swallowed and a
        ' value can only be picked from the list.
        e.KeyChar = ""

    End Sub

    Private Sub departamentoALTA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles departamentoALTA.SelectedIndexChanged
        ' Also fires when the save path resets the department to index 0, as long as the index
        ' actually changes.
        Form1.llenarseccionesalta2()
    End Sub

    Private Sub seccionalta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles seccionalta.KeyPress
        e.KeyChar = ("")
    End Sub
    Private Sub seccionalta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seccionalta.SelectedIndexChanged

    End Sub

    Private Sub horarioALTA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles horarioALTA.KeyPress
        e.KeyChar = ("")
    End Sub
    ''' <summary>
    ''' Left-pads the code with zeros to exactly 10 characters, so "123" becomes "0000000123". An id
    ''' longer than 10 leaves the card box unchanged.
    ''' </summary>
    Sub autogenerarel_cb(ByVal id As String)
        If Len(id) < 10 Then
            'completamos los 0 que faltan
            While Len(id) <> 10
                id = "0" + id
            End While
            'ya está preparado el ID del cliente, rellenamos el CodigoBarras
            ntarj_mifare.Text = id
        ElseIf Len(id) = 10 Then
            ntarj_mifare.Text = id
        Else
            'ha ocurrido algo raro
        End If
End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If nombrealta.Text = "" Then
            ' Any idioma other than 0 or 1 shows no message but still aborts the save.
            Select Case Form1.idioma
                Case 0
                    MsgBox("Introduca Nombre por favor")
                Case 1
                    MsgBox("Insert Name, please")
            End Select
            GoTo repro

        ElseIf ntarj_mifare.Text = "" Then
            Select Case Form1.idioma
                Case 0
                    Dim mensaje As Boolean

                    ' True only when the user answers Yes.
                    mensaje = ((MsgBox("Es Obligatorio asignar un numero Tarjeta." + vbCrLf + "¿Desea que se genere un numero automaticamente?" & vbCrLf & vbCrLf & "Haga clic en 'No' si desea introducir usted un numero de Tarjeta", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes))
                    If mensaje = True Then
                        autogenerarel_cb(codalta.Text)
                        ' Still empty when the code was longer than 10 characters and padding was
                        ' skipped, so nothing is saved.
                        If ntarj_mifare.Text = "" Then GoTo repro

                    Else
                        GoTo repro
                    End If
                ' The English path offers no automatic number and just aborts.
                Case 1
                    MsgBox("Insert Card, please")
                    GoTo repro
            End Select


        End If
        ' Runs after any automatic generation, so a padded code that matches an existing card is
        ' rejected too.
        If Form1.ex_TAR_cli(ntarj_mifare.Text) > 0 Then
            MsgBox("Ya existe un cliente con ese Nº de Tarjeta")
            Exit Sub
        End If
        Form1.Guardaralta()
        codalta.Text = ""
        nombrealta.Text = ""
        apellidosalta.Text = ""
        telefonoalta.Text = ""
        ' The date field is reset to today in yyyy-MM-dd form rather than cleared.
        faltaalta.Text = Format(Now.Date, "yyyy-MM-dd")
        emailalta.Text = ""
        ntarj_mifare.Text = ""
        CARGOALTA.Text = ""
        INFOEXTRAALTA.Text = ""
        ANACIMIENTOALTA.Text = ""
        u_sim.Text = ""
        p_sim.Text = ""
        departamentoALTA.SelectedIndex = 0
        seccionalta.SelectedIndex = 0
        horarioALTA.SelectedIndex = 0
        CheckBox2.Checked = False
        Form1.ultid()
' The target of every early abort, which leaves the entered values in place for correction.
repro:
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub codalta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles codalta.TextChanged
        If codalta.Text = "1" Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False


        End If
    End Sub
End Class
