''' <summary>Users and sessions as the program makes them: "Nuevo Usuario" (altausuario, Guardar
''' Usuario) and log-in with the card number through Button1 and Lectura_Tarjeta.</summary>
Public Module Sesion

    ''' <summary>Adds a user through altausuario; programs lists the apN boxes to tick. Returns its id.</summary>
    Public Function AltaUsuario(ByVal nombre As String, ByVal tarjeta As String, Optional ByVal admin As Boolean = False,
                                Optional ByVal minutos As String = "60", Optional ByVal usuario As String = "",
                                Optional ByVal clave As String = "", Optional ByVal programas() As Integer = Nothing) As Integer
        EnDialogo(Function() F.Form1.AltaDeUsuarioToolStripMenuItem, Function() F.altausuario,
                  Sub()
                      With F.altausuario
                          .nombrealta.Text = nombre
                          .ntarj_mifare.Text = tarjeta
                          .min_max.Text = minutos
                          .u_sim.Text = usuario
                          .p_sim.Text = clave
                          .CheckBox2.Checked = admin
                          For Each n In If(programas, {})
                              CType(Todos(F.altausuario).First(Function(c) c.Name = "ap" & n), CheckBox).Checked = True
                          Next
                          .Button2.PerformClick()
                      End With
                  End Sub)
        Return Valor("SELECT MAX(id) FROM usuarios WHERE n_tarjeta = @p0", tarjeta)
    End Function

    ''' <summary>Button1, the card number typed on Lectura_Tarjeta's first tab, and its button.</summary>
    Public Sub Entrar(ByVal tarjeta As String)
        UI(Sub()
               F.Form1.Button1.PerformClick()
               F.Lectura_Tarjeta.TextBox1.Text = tarjeta
               F.Lectura_Tarjeta.Button1.PerformClick()
           End Sub)
    End Sub

    ''' <summary>Button2 ends the session.</summary>
    Public Sub Salir()
        UI(Sub() F.Form1.Button2.PerformClick())
    End Sub
End Module
