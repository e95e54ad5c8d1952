<Collection("BELREZA")>
Public Class ArranqueTests

    ''' <summary>After the trial and Crear BD, the second start connects, finds schema 1.18
    ''' and counts the trial days.</summary>
    <Fact>
    Public Sub Primer_y_segundo_arranque()
        Assert.Equal("1", File.ReadAllText("c:/infoBELREZA/PRUDSC_1.dp"))
        Assert.Equal("localhost", File.ReadAllText("c:/infoBELREZA/SMR.DP"))
        Assert.Equal("1.18", Valor("SELECT valor FROM configuracion WHERE id = 4"))
        UI(Sub()
               Assert.Equal("Base Datos version 1.18 - Ok", F.Form1.checkbd.Text)
               Assert.Equal(Drawing.Color.Green, F.Form1.pbd.BackColor)
               Assert.Equal("Lleva 0 de prueba de los 30 totales.", F.Form1.Label18.Text)
               Assert.True(F.Form1.Button1.Enabled)
           End Sub)
    End Sub

    ''' <summary>Registration refusals: "Version de Prueba" with no e-mail, "Activar" with a wrong serial.</summary>
    <Fact>
    Public Sub Registro_rechaza_correo_vacio_y_serie_erronea()
        UI(Sub()
               With F.registro
                   .Show()
                   .email.Text = ""
                   .Button3.PerformClick()
                   Assert.True(.Label15.Visible)
                   .email.Text = "ana@example.com"
                   .registradoa.Text = "Ana"
                   .nserie.Text = "0000-ERRONEA"
                   .Button1.PerformClick()
                   Assert.True(.Label17.Visible)
                   .Hide()
               End With
               F.Form1.Show()
           End Sub)
        Assert.Equal("", File.ReadAllText("c:/infoBELREZA/rDSC4.dp"))
    End Sub

    ''' <summary>A trial started more than 30 days ago disables Button1 and Button2.</summary>
    <Fact>
    Public Sub Prueba_caducada_bloquea_los_botones()
        Dim copia = CopiaDeTrabajo()
        File.WriteAllText(copia & "/c:/infoBELREZA/pruDSC_2.dp", Now.Date.AddDays(-40).ToString)
        Assert.StartsWith("Fin de periodo de prueba.|False|", Hijo("estado", copia))
    End Sub

    ''' <summary>"Solo Memorizar Password" saves the connection files and creates nothing.</summary>
    <Fact>
    Public Sub CrearBD_solo_memoriza_el_servidor()
        Dim copia = CopiaDeTrabajo()
        Hijo("memorizar", copia)
        Assert.Equal("127.0.0.1", File.ReadAllText(copia & "/c:/infoBELREZA/SMR.DP"))
        Assert.Equal(Clave, File.ReadAllText(copia & "/c:/infoBELREZA/PMR.DP"))
    End Sub

    ''' <summary>A database at 1.12, without what the steps 1.12-1.17 add, is upgraded at start:
    ''' while fichajes is still there the 1.16 step fails and the version reached stays stored, the
    ''' next start goes on from it; a new user then punches in and out with E/S and the user list
    ''' loads it.</summary>
    <Fact>
    Public Sub Base_de_datos_1_12_se_actualiza_al_arrancar()
        For Each orden In {"ALTER TABLE usuarios DROP Administrador, DROP min_max, DROP HORARIO, DROP DEPARTAMENTO, DROP seccion",
                         "ALTER TABLE confisoftware DROP nombre_proceso, DROP min_max, DROP soft_simpel",
                         "ALTER TABLE incidencias DROP nombre_incidencia", "UPDATE configuracion SET valor = '1.12' WHERE id = 4"}
            Valor(orden)
        Next
        Hijo("estado")
        Assert.Equal("1.16", Valor("SELECT valor FROM configuracion WHERE id = 4"))
        Valor("DROP TABLE fichajes")
        Hijo("estado")
        Assert.Equal("1.18b", Valor("SELECT valor FROM configuracion WHERE id = 4"))
        Valor("UPDATE configuracion SET valor = '1.18' WHERE id = 4")
        Dim id = AltaUsuario("Vicente", "1401")
        Entrar("1401")
        Salir()
        Assert.Equal("Entrada,Salida", Valor("SELECT GROUP_CONCAT(ES ORDER BY id) FROM fichajes WHERE codusuario = @p0", id))
        Dim cargado As String = Nothing
        UI(Sub()
               Cuando(Function() F.listusu.Visible,
                      Sub()
                          ClicFila(F.listusu.DataGrid1, "id", CStr(id))
                          cargado = F.listusu.nombre.Text
                          F.listusu.Button1.PerformClick()
                      End Sub)
               F.Form1.ListadoDeUsuariosToolStripMenuItem.PerformClick()
           End Sub)
        Assert.Equal("Vicente", cargado)
    End Sub

    ''' <summary>A copy of the working folder's program files, for a child that changes them.</summary>
    Private Function CopiaDeTrabajo() As String
        Dim copia = Path.Combine(Path.GetTempPath, "belreza-" & Guid.NewGuid.ToString)
        Directory.CreateDirectory(copia & "/c:/infoBELREZA")
        For Each fichero In Directory.GetFiles("c:/infoBELREZA")
            File.Copy(fichero, copia & "/c:/infoBELREZA/" & Path.GetFileName(fichero))
        Next
        Return copia
    End Function
End Class
