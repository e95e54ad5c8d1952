''' <summary>Identification codes, kiosk controls, power and language, through Form1's own
''' buttons, check boxes and menus. The registry values are read back through Mono's registry, and
''' the Windows programs' stand-ins leave their command lines in stubs.log.</summary>
<Collection("BELREZA")>
Public Class AdministracionTests
    Const Politica As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System"

    Private Shared Function Registro() As Object
        Return Microsoft.Win32.Registry.GetValue(Politica, "DisableTaskmgr", Nothing)
    End Function

    ''' <summary>Button4 stores both codes, Button5 locks the menus, Button3 unlocks with the
    ''' user code (Rb2) and with the admin code (Rb1).</summary>
    <Fact>
    Public Sub Codigos_bloquear_y_desbloquear()
        UI(Sub()
               With F.Form1
                   Dim seis = .GroupBox6.Visible, antes = .id.Text, estado = .est_Sis.Text
                   .GroupBox3.Visible = True ' as Form1_Load shows it with identifications on and no codes
                   .pwa1.Text = "9001" : .pwa2.Text = "9001" : .pwy1.Text = "9002" : .pwu2.Text = "9002"
                   .Button4.PerformClick()
                   Assert.Equal("Memorizado", Ultimo())
                   Assert.Equal("9001", BELREZA.My.MySettings.Default.cod_Admin)
                   Assert.Equal("9002", BELREZA.My.MySettings.Default.cod_usu)
                   .Button5.PerformClick()
                   Assert.False(.MenuStrip1.Enabled)
                   Assert.True(.GroupBox2.Visible)
                   .Rb2.Checked = True : .pass_usu_Ad.Text = "9002"
                   .Button3.PerformClick()
                   Assert.True(.MenuStrip1.Enabled)
                   Assert.Equal("Usuario", .id.Text)
                   .Button5.PerformClick()
                   .Rb1.Checked = True : .pass_usu_Ad.Text = "9001"
                   .Button3.PerformClick()
                   Assert.True(.MenuStrip1.Enabled)
                   Assert.True(.BaseDeDatosToolStripMenuItem.Enabled)
                   Assert.Equal("Sistema de Administrador", .est_Sis.Text)
                   .GroupBox3.Visible = True : .pwa1.Text = "" : .pwa2.Text = "" : .pwy1.Text = "" : .pwu2.Text = ""
                   .Button4.PerformClick()
                   .GroupBox6.Visible = seis : .id.Text = antes : .est_Sis.Text = estado
               End With
           End Sub)
    End Sub

    ''' <summary>Codes that do not match are not stored, and a wrong code leaves the menus
    ''' locked.</summary>
    <Fact>
    Public Sub Codigos_erroneos_rechazados()
        UI(Sub()
               With F.Form1
                   Dim seis = .GroupBox6.Visible, antes = .id.Text, estado = .est_Sis.Text
                   .GroupBox3.Visible = True
                   .pwa1.Text = "9011" : .pwa2.Text = "9012" : .pwy1.Text = "9013" : .pwu2.Text = "9013"
                   .Button4.PerformClick()
                   Assert.Equal("Los passwords no coinciden", Ultimo())
                   Assert.Equal("", BELREZA.My.MySettings.Default.cod_Admin)
                   .Button5.PerformClick()
                   .Rb1.Checked = True : .pass_usu_Ad.Text = "9011"
                   .Button3.PerformClick()
                   Assert.Equal("Codigo de Adminstrador erroneo", Ultimo())
                   Assert.False(.MenuStrip1.Enabled)
                   .pass_usu_Ad.Text = ""
                   .Button3.PerformClick()
                   .GroupBox3.Visible = False : .GroupBox6.Visible = seis : .id.Text = antes : .est_Sis.Text = estado
               End With
           End Sub)
    End Sub

    ''' <summary>In an administrator's session (the kiosk panel): the task manager value
    ''' (Button6/7, CheckBox2), the start-with-Windows value (Button8/9), the service (CheckBox3),
    ''' the desktop shell started (Button10) and ended by Timer3 (Button11).</summary>
    <Fact>
    Public Sub Controles_de_quiosco()
        Dim carpeta = Path.Combine(Path.GetTempPath, "belreza-explorer-" & Process.GetCurrentProcess.Id)
        Directory.CreateDirectory(carpeta)
        File.Copy("/bin/sleep", Path.Combine(carpeta, "explorer"), True)
        Dim ejecutar = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
        Dim reloj As Boolean, antes = Traza()
        UI(Sub() reloj = F.Form1.Timer3.Enabled)
        AltaUsuario("Hugo", "9001", admin:=True)
        Entrar("9001")
        UI(Sub()
               With F.Form1
                   .Button6.PerformClick()
                   Assert.Equal(1, Registro())
                   .Button7.PerformClick()
                   Assert.Equal(0, Registro())
                   .CheckBox2.Checked = True
                   Assert.Equal(1, Registro())
                   Assert.Equal("1", File.ReadAllText("c:/infoBELREZA/dcas.dp"))
                   .CheckBox2.Checked = False
                   .Button9.PerformClick()
                   Assert.Null(ejecutar.GetValue(Application.ProductName))
                   .Button8.PerformClick()
                   Assert.Equal("Ok .. clave añadida", Ultimo())
                   Assert.Equal(Application.ExecutablePath, ejecutar.GetValue(Application.ProductName))
                   .CheckBox3.Checked = True
                   .CheckBox3.Checked = False
                   .Button6.PerformClick()
                   .Button10.PerformClick()
                   Assert.False(.Timer3.Enabled)
                   Assert.Equal(0, Registro())
               End With
           End Sub)
        Dim lineas = {"sc create DSC-Serv binpath= ", "sc delete DSC-Serv", "explorer.exe"}
        Assert.True(Esperar(Function() lineas.All(Function(l) Traza.Substring(antes.Length).Contains(l))))
        Dim escritorio = Process.Start(Path.Combine(carpeta, "explorer"), "60")
        UI(Sub() F.Form1.Button11.PerformClick())
        Assert.Equal(1, Registro())
        Assert.True(Esperar(Function() escritorio.HasExited))
        UI(Sub() F.Form1.Button7.PerformClick())
        Salir()
        UI(Sub() F.Form1.Timer3.Enabled = reloj)
        Directory.Delete(carpeta, True)
    End Sub

    ''' <summary>The ticked boxes "Adm. de Tareas siempre desactivado", "Instalar como
    ''' Servicio" (here) and "Hamster II" (in a child, whose settings are its own) are applied again at
    ''' the next start.</summary>
    <Fact>
    Public Sub Casillas_de_quiosco_se_aplican_al_arrancar()
        Try
            UI(Sub()
                   F.Form1.CheckBox2.Checked = True
                   F.Form1.CheckBox3.Checked = True
                   F.Form1.Button7.PerformClick()
               End Sub)
            Dim hamster = Hijo("estado").Trim.EndsWith("|True")
            Hijo("pulsar CheckBox1")
            Dim antes = Traza()
            Assert.Equal(Not hamster, Hijo("estado").Trim.EndsWith("|True"))
            Assert.Equal(1, Registro())
            Assert.True(Esperar(Function() Traza.Substring(antes.Length).Contains("sc create DSC-Serv")))
        Finally
            Hijo("pulsar CheckBox1")
            UI(Sub()
                   F.Form1.CheckBox2.Checked = False
                   F.Form1.CheckBox3.Checked = False
                   F.Form1.Button7.PerformClick()
               End Sub)
        End Try
    End Sub

    ''' <summary>In children, since each ends the process: "Salir y Apagar" shuts down, closing
    ''' the window restarts, Button26 only ends the program.</summary>
    <Fact>
    Public Sub Apagar_reiniciar_y_salir()
        Dim antes = Traza()
        Hijo("pulsar SalirYCerrarToolStripMenuItem")
        Assert.True(Esperar(Function() Traza.Substring(antes.Length).Contains("shutdown.exe -s -f -t 00" & vbLf)))
        antes = Traza()
        Hijo("pulsar Close")
        Assert.True(Esperar(Function() Traza.Substring(antes.Length).Contains("shutdown.exe -r -f -t 00")))
        antes = Traza()
        Dim reloj = Stopwatch.StartNew
        Hijo("pulsar Button26")
        Assert.InRange(reloj.Elapsed.TotalSeconds, 0, 90)
        Threading.Thread.Sleep(1000)
        Assert.Equal(antes, Traza())
    End Sub

    ''' <summary>Ingles switches the texts of Form1 and the other forms and is read back at the
    ''' next start; Español switches back.</summary>
    <Fact>
    Public Sub Idioma_ingles_y_espanol()
        Try
            UI(Sub()
                   F.Form1.InglesToolStripMenuItem.PerformClick()
                   Assert.Equal("Files", F.Form1.ArchivoToolStripMenuItem.Text)
                   Assert.Equal("Cancel", F.listinci.Button2.Text)
               End Sub)
            Assert.Equal("1", File.ReadAllText("c:/infoBELREZA/idiomaDSC.dp"))
            Assert.StartsWith("You are in the", Hijo("estado"))
        Finally
            UI(Sub() F.Form1.EspañolToolStripMenuItem.PerformClick())
        End Try
        UI(Sub()
               Assert.Equal("Archivo", F.Form1.ArchivoToolStripMenuItem.Text)
               Assert.Equal("Cancelar", F.listinci.Button2.Text)
           End Sub)
        Assert.Equal("0", File.ReadAllText("c:/infoBELREZA/idiomaDSC.dp"))
    End Sub
End Class
