''' <summary>The configuracion dialog and the console, the backup and the database drop, the about box,
''' help and registration, the status panel and the tray.</summary>
<Collection("BELREZA")>
Public Class DialogosEstadoTests

    ''' <summary>Button25's configuracion keeps CheckBox1 as the identificaciones setting and
    ''' CheckBox2 as Form1's CheckBox1; Ver Consola shows the button that opens consola with the hour
    ''' code, and a wrong code is refused.</summary>
    <Fact>
    Public Sub Configuracion_y_consola()
        AltaUsuario("Hugo 9500", "9500", admin:=True)
        Entrar("9500")
        Dim log As String = Nothing, ajustes As String = Nothing
        UI(Sub()
               Cuando(Function() F.configuracion.Visible,
                      Sub()
                          F.configuracion.CheckBox1.Checked = True
                          F.configuracion.CheckBox2.Checked = True
                          ajustes = BELREZA.My.MySettings.Default.identificaciones & BELREZA.My.MySettings.Default.Hamster2.ToString & F.Form1.CheckBox1.Checked
                          F.configuracion.CheckBox1.Checked = False
                          F.configuracion.CheckBox2.Checked = False
                          F.configuracion.Close()
                      End Sub)
               F.Form1.Button25.PerformClick()
               F.Form1.VerConsolaToolStripMenuItem.PerformClick()
               Assert.True(F.Form1.ToolStripSplitButton1.Visible)
               ResponderInputBox("0")
               F.Form1.ToolStripSplitButton1.PerformButtonClick()
               Assert.Equal("Codigo de Acceso a Consola Erroneo", Ultimo())
               ' The code the program asks for: the date and hour, without "/", in hexadecimal.
               ResponderInputBox(Hex(Replace$(Now.Date & Now.Hour, "/", "")))
               Cuando(Function() F.consola.Visible,
                      Sub()
                          log = F.consola.TextBox2.Text
                          F.consola.Close()
                      End Sub)
               F.Form1.ToolStripSplitButton1.PerformButtonClick()
               F.Form1.ToolStripSplitButton1.Visible = False
           End Sub)
        Salir()
        Assert.Equal("1CheckedTrue", ajustes)
        Assert.Equal("0", BELREZA.My.MySettings.Default.identificaciones)
        Assert.Contains("Consola Iniciada", log)
    End Sub

    ''' <summary>Button22's copia refuses an empty name, dumps BELREZA into the named file and says where; Button23 drops
    ''' the database and the fingerprint file only with the confirmation code, and ends the program. The database is then
    ''' restored from that copy.</summary>
    <Fact>
    Public Sub Copia_y_eliminar_base()
        AltaUsuario("Hugo 9501", "9501", admin:=True)
        Entrar("9501")
        Dim dicho As New List(Of String), copia = "c:/Informes/copia-prueba.sql"
        UI(Sub()
               Cuando(Function() F.copia.Visible,
                      Sub()
                          F.copia.TextBox1.Text = ""
                          AceptarMensaje(dicho)
                          F.copia.Button1.PerformClick()
                          F.copia.TextBox1.Text = "c:\Informes\copia-prueba.sql"
                          AceptarMensaje(dicho)
                          F.copia.Button1.PerformClick()
                          F.copia.Close()
                      End Sub)
               F.Form1.Button22.PerformClick()
               ResponderInputBox("0")
               F.Form1.Button23.PerformClick()
               Assert.Equal("Identificacion Erronea", Ultimo())
           End Sub)
        Assert.Equal("Introduzca Nombre de Archivo por favor", dicho(0))
        Assert.Contains("c:\Informes\copia-prueba.sql", dicho(1))
        Assert.Contains("'9501'", File.ReadAllText(copia))
        Try
            ' In a child, since the drop ends the program with End; the fingerprint file goes with it.
            Dim antes = Traza()
            Assert.Equal("Base de Datos y Huellas Borrada", Hijo("pulsar Button23").Trim)
            Assert.ThrowsAny(Of MySqlException)(Function() Valor("SELECT 1"))
            Assert.False(File.Exists("c:/infoBELREZA/DSChubc.fdb"))
            Assert.DoesNotContain("shutdown.exe", Traza.Substring(antes.Length))
        Finally
            Dim mysql = Process.Start(New ProcessStartInfo("mysql", "--protocol=tcp -h localhost -u root -p" & Clave &
                                      " -e ""CREATE DATABASE IF NOT EXISTS BELREZA;" & vbLf & "USE BELREZA;" & vbLf & "source " & Path.GetFullPath(copia) & """") With {.UseShellExecute = False})
            mysql.WaitForExit()
        End Try
        Salir()
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM usuarios WHERE n_tarjeta = '9501'"))
    End Sub

    ''' <summary>The about box shows the versions Form1_Load set; Ayuda opens the help file in the viewer;
    ''' Registrar opens registro with the trial button off.</summary>
    <Fact>
    Public Sub Acerca_ayuda_y_registrar()
        Dim visto As String = Nothing, prueba As Boolean = True, antes = Traza()
        UI(Sub()
               Cuando(Function() F.acercade.Visible,
                      Sub()
                          visto = F.acercade.version.Text & " " & F.acercade.versiondb.Text & " " & F.acercade.nserie.Text
                          F.acercade.Close()
                      End Sub)
               F.Form1.AcercaDeDCPRetailToolStripMenuItem1.PerformClick()
               ' Mono's own message when the viewer cannot be run; this step ends once registro opens.
               Cuando(Function() Dialogo("MessageBox") IsNot Nothing OrElse Not prueba, Sub() If Dialogo("MessageBox") IsNot Nothing Then Dialogo("MessageBox").Close() : visto = "sin visor")
               F.Form1.AyudaToolStripMenuItem.PerformClick()
               Cuando(Function() F.registro.Visible,
                      Sub()
                          prueba = F.registro.Button3.Enabled
                          F.registro.DialogResult = DialogResult.Cancel
                          F.registro.Button3.Enabled = True
                      End Sub)
               F.Form1.RegistrarDCPRetailToolStripMenuItem.PerformClick()
               ' registro hides Form1 while it is open, and only its own buttons show it again.
               F.Form1.Show()
           End Sub)
        Assert.Equal("1.16 1.18b " & F.inicio.nserie.Text, visto)
        Assert.True(Esperar(Function() Traza.Substring(antes.Length).Contains("hh.exe " & Path.GetFullPath("Resources/Ayuda DCP Retail.chm"))))
        Assert.False(prueba)
    End Sub

    ''' <summary>Timer4 runs the clock; Timer2's CPU gauge shows the load of busy processors;
    ''' Listar lists the visible windows' titles; a double-click on the event list clears it for an
    ''' administrator only; the tray's Restaurar hides and shows the window.</summary>
    <Fact>
    Public Sub Reloj_eventos_y_bandeja()
        Dim dobleClic = Sub() GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.Form1.ListBox1, {EventArgs.Empty})
        UI(Sub() F.Form1.hora.Text = "")
        Threading.Thread.Sleep(1500)
        UI(Sub()
               Assert.InRange(CDate(F.Form1.hora.Text), Now.AddSeconds(-5), Now)
           End Sub)
        Dim ocupados = Enumerable.Range(1, Environment.ProcessorCount).Select(Function(i) Process.Start("sh", "-c 'exec yes > /dev/null'")).ToList
        Dim reloj = Process.Start("xclock")
        Try
            Assert.True(Esperar(Function() Val(F.Form1.Label22.Text) > 0), "CPU gauge above 0 %")
            Assert.True(Esperar(Function()
                                    F.Form1.Button12.PerformClick()
                                    ' The title comes with the NUL that ends it in the buffer.
                                    Return F.Form1.ComboBox1.Items.Contains("xclock" & vbNullChar)
                                End Function), "Listar finds xclock")
        Finally
            ocupados.ForEach(Sub(p) p.Kill())
            reloj.Kill()
        End Try
        UI(Sub()
               F.Form1.ListBox1.Items.Add("9502")
               dobleClic()
               Assert.NotEqual(0, F.Form1.ListBox1.Items.Count)
           End Sub)
        AltaUsuario("Hugo 9502", "9502", admin:=True)
        Entrar("9502")
        UI(Sub()
               AceptarMensaje()
               dobleClic()
           End Sub)
        UI(Sub()
               Assert.Equal(0, F.Form1.ListBox1.Items.Count)
               F.Form1.RestaurarDCPRetailToolStripMenuItem.PerformClick()
               Assert.False(F.Form1.Visible)
               F.Form1.RestaurarDCPRetailToolStripMenuItem.PerformClick()
               Assert.True(F.Form1.Visible)
           End Sub)
        Salir()
    End Sub
End Class
