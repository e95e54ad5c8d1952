''' <summary>The new-user form (altausuario), the user list (listusu) and the log-in rules: refused
''' log-ins, admin panels and the Timer7 time-out with aviso_ses. Cards 3000-3999.</summary>
<Collection("BELREZA")>
Public Class AltaListaSesionTests

    ''' <summary>Guardar Usuario stores the user and clears the form, showing the next code;
    ''' Cancelar closes it and the main window is usable again. It opens with no schedules too.</summary>
    <Fact>
    Public Sub Nuevo_usuario_se_guarda_y_el_formulario_queda_limpio()
        Dim despues() As String = Nothing
        Valor("RENAME TABLE horarios TO horarios_aparte; CREATE TABLE horarios LIKE horarios_aparte")
        Try
            UI(Sub()
                   Cuando(Function() F.altausuario.Visible,
                          Sub()
                              With F.altausuario
                                  .nombrealta.Text = "Rosa"
                                  .ntarj_mifare.Text = "3101"
                                  .Button2.PerformClick()
                                  despues = {.nombrealta.Text, .ntarj_mifare.Text, .codalta.Text}
                                  .Button3.PerformClick()
                              End With
                          End Sub)
                   F.Form1.AltaDeUsuarioToolStripMenuItem.PerformClick()
               End Sub)
        Finally
            Valor("DROP TABLE horarios; RENAME TABLE horarios_aparte TO horarios")
        End Try
        Dim id = CInt(Valor("SELECT id FROM usuarios WHERE n_tarjeta = '3101' AND nombre = 'Rosa'"))
        Assert.Equal({"", "", CStr(id + 1)}, despues)
        UI(Sub() Assert.True(F.Form1.Enabled))
    End Sub

    ''' <summary>New-user rules: an empty name and a card another user has are refused with a message;
    ''' an empty card answered Yes gets the code padded to ten digits.</summary>
    <Fact>
    Public Sub Nuevo_usuario_reglas_de_nombre_y_tarjeta()
        AltaUsuario("Sara", "3202")
        Dim textos As New List(Of String)
        Dim generada As String = Nothing
        EnDialogo(Function() F.Form1.AltaDeUsuarioToolStripMenuItem, Function() F.altausuario,
                  Sub()
                      With F.altausuario
                          .nombrealta.Text = ""
                          .ntarj_mifare.Text = "3201"
                          AceptarMensaje(textos)
                          .Button2.PerformClick()
                          .nombrealta.Text = "Otra"
                          .ntarj_mifare.Text = "3202"
                          AceptarMensaje(textos)
                          .Button2.PerformClick()
                          .nombrealta.Text = "Auto3"
                          .ntarj_mifare.Text = ""
                          generada = .codalta.Text.PadLeft(10, "0"c)
                          AceptarMensaje(textos)
                          .Button2.PerformClick()
                      End With
                  End Sub)
        Assert.Equal("Introduca Nombre por favor", textos(0))
        Assert.Equal("Ya existe un cliente con ese Nº de Tarjeta", textos(1))
        Assert.StartsWith("Es Obligatorio asignar un numero Tarjeta.", textos(2))
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM usuarios WHERE n_tarjeta = '3201'"))
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM usuarios WHERE n_tarjeta = '3202'"))
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM usuarios WHERE nombre = 'Otra'"))
        Assert.Equal(generada, Valor("SELECT n_tarjeta FROM usuarios WHERE nombre = 'Auto3'"))
    End Sub

    ''' <summary>The grid lists the user, a row click loads it (with no phone or e-mail), Modificar
    ''' and Guardar store a new name, Exportar writes it to a CSV in c:\Informes, Borrar Usuario
    ''' deletes it after Yes.</summary>
    <Fact>
    Public Sub Lista_de_usuarios_carga_modifica_exporta_y_borra()
        Dim id = AltaUsuario("Teo", "3301")
        Valor("UPDATE usuarios SET telefono = NULL, email = NULL WHERE id = @p0", id)
        Dim cargado() As String = Nothing
        UI(Sub()
               Cuando(Function() F.listusu.Visible,
                      Sub()
                          With F.listusu
                              ClicFila(.DataGrid1, "id", CStr(id))
                              cargado = {.cod.Text, .nombre.Text, .ntarj_mifare.Text, .telefono.Text, .min_max.Text}
                              .modi.PerformClick()
                              .nombre.Text = "Teodoro"
                              .guar.PerformClick()
                              .Button5.PerformClick()
                              .modi.PerformClick()
                              AceptarMensaje()
                              .Button2.PerformClick()
                              .Button1.PerformClick()
                          End With
                      End Sub)
               F.Form1.ListadoDeUsuariosToolStripMenuItem.PerformClick()
           End Sub)
        Assert.Equal({CStr(id), "Teo", "3301", "", "60"}, cargado)
        Dim csv = New DirectoryInfo("c:/Informes").GetFiles("*.csv").OrderBy(Function(f) f.LastWriteTime).Last
        Assert.Contains(";Teodoro;", File.ReadAllText(csv.FullName))
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM usuarios WHERE id = @p0", id))
        UI(Sub() Assert.True(F.Form1.Enabled))
    End Sub

    ''' <summary>An unknown card and a wrong password are refused with their warnings; the
    ''' right password opens an administrator's session with the admin panels, which a plain user's
    ''' card read next takes away.</summary>
    <Fact>
    Public Sub Tarjeta_desconocida_y_password_erronea()
        AltaUsuario("Ines", "3401", admin:=True, usuario:="ines3", clave:="bien")
        AltaUsuario("Juan", "3402")
        UI(Sub()
               With F.Lectura_Tarjeta
                   F.Form1.Button1.PerformClick()
                   .TextBox1.Text = "3999"
                   .Button1.PerformClick()
                   Assert.True(.aviso2.Visible)
                   Assert.False(F.Form1.Button2.Visible)
                   .TabControl1.SelectedTab = .TabPage2
                   .usu.Focus()
                   .usu.Text = "ines3"
                   .pass.Text = "mal"
                   .Button2.PerformClick()
                   Assert.True(.aviso.Visible)
                   Assert.False(F.Form1.Button2.Visible)
                   .usu.Text = "ines3"
                   .pass.Text = "bien"
                   .Button2.PerformClick()
                   Assert.Equal("Ines", F.Form1.textcompro2.Text)
                   Assert.True(F.Form1.GroupBox8.Visible)
                   Assert.True(F.Form1.UsuariosToolStripMenuItem.Available)
                   ' A new instance next time, on its card tab.
                   .Close()
               End With
               F.Form1.UIDText.Text = "3402"
               F.Form1.leer_tarjeta("fichaje")
               Assert.Equal("Juan", F.Form1.textcompro2.Text)
               Assert.False(F.Form1.GroupBox8.Visible)
               Assert.False(F.Form1.HorariosToolStripMenuItem.Available)
           End Sub)
        Salir()
    End Sub

    ''' <summary>Timer7 shows aviso_ses at 50 seconds left and at the end closes the session
    ''' with "Fin sesion exceso tiempo"; a plain user sees no admin panels.</summary>
    <Fact>
    Public Sub La_sesion_acaba_por_tiempo()
        Dim id = AltaUsuario("Olga", "3501", minutos:="1")
        Entrar("3501")
        UI(Sub()
               Assert.Equal("60", F.Form1.seg_ses.Text)
               Assert.False(F.Form1.GroupBox6.Visible)
               Assert.False(F.Form1.UsuariosToolStripMenuItem.Available)
               F.Form1.seg_ses.Text = CStr(F.Form1.ses_Sesion + 51)
           End Sub)
        Assert.True(Esperar(Function() F.aviso_ses.Visible, 5))
        UI(Sub()
               Assert.True(F.aviso_ses.TopMost)
               Assert.Equal("Olga", F.aviso_ses.ses.Text)
               Assert.InRange(CInt(F.aviso_ses.seg.Text), 45, 50)
               F.Form1.seg_ses.Text = CStr(F.Form1.ses_Sesion + 2)
           End Sub)
        Assert.True(Esperar(Function() Not F.aviso_ses.Visible, 5))
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM fichajes WHERE codusuario = @p0 AND accion = 'Fin sesion exceso tiempo'", id))
        UI(Sub()
               Assert.Equal("Desconocido", F.Form1.textcompro2.Text)
               Assert.True(F.Form1.Button1.Visible)
           End Sub)
    End Sub
End Class
