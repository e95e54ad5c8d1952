<Collection("BELREZA")>
Public Class IncidenciasTests

    ''' <summary>Chooses type n on listinci (opened by Form1's menu item) and accepts it.</summary>
    Private Sub MarcarIncidencia(ByVal menu As Func(Of BELREZA.Form1, ToolStripMenuItem), ByVal n As Integer)
        UI(Sub()
               Cuando(Function() F.listinci.Visible,
                      Sub()
                          F.listinci.linci.SelectedIndex = n
                          F.listinci.Button1.PerformClick()
                      End Sub)
               menu(F.Form1).PerformClick()
           End Sub)
    End Sub

    ''' <summary>tipoinici shows the nine types; Guardar stores the renamed one.</summary>
    <Fact>
    Public Sub Renombrar_tipo()
        Dim antes = Valor("SELECT descripcion FROM tipos_incidencia WHERE id = 9"), visto As String = Nothing
        UI(Sub()
               Cuando(Function() F.tipoinici.Visible,
                      Sub()
                          visto = F.tipoinici.t9.Text
                          F.tipoinici.t9.Text = "Medico 6000"
                          F.tipoinici.Button1.PerformClick()
                          F.tipoinici.Button2.PerformClick()
                      End Sub)
               F.Form1.TiposDeIncidenciaToolStripMenuItem.PerformClick()
           End Sub)
        Assert.Equal(antes, visto)
        Assert.Equal("Medico 6000", Valor("SELECT descripcion FROM tipos_incidencia WHERE id = 9"))
        Valor("UPDATE tipos_incidencia SET descripcion = @p0 WHERE id = 9", antes)
    End Sub

    ''' <summary>After "Añadir Incidencia" (or the tray's) each card log-in opens an incidence of
    ''' the chosen type for that user; a later one closes it. Aceptar on the prompt entry is refused.</summary>
    <Fact>
    Public Sub Registrar_incidencia_con_tarjeta()
        Dim ana = AltaUsuario("Ana 6001", "6001")
        Dim bea = AltaUsuario("Bea 6002", "6002")
        Dim sigue As Boolean, dicho As String = Nothing
        UI(Sub()
               Cuando(Function() F.listinci.Visible,
                      Sub()
                          F.listinci.Button1.PerformClick()
                          sigue = F.listinci.Visible
                          dicho = Ultimo()
                          F.listinci.Button2.PerformClick()
                      End Sub)
               F.Form1.RegistrarIncidenciaToolStripMenuItem.PerformClick()
           End Sub)
        Assert.True(sigue)
        Assert.Equal("Por favor Escoja Tipo de Incidencia", dicho)
        MarcarIncidencia(Function(f1) f1.RegistrarIncidenciaToolStripMenuItem, 3)
        Entrar("6001")
        MarcarIncidencia(Function(f1) f1.MarcarIncidenciaToolStripMenuItem, 3)
        Entrar("6002")
        MarcarIncidencia(Function(f1) f1.MarcarIncidenciaToolStripMenuItem, 3)
        Entrar("6001")
        ' The tray's "Marcar Fichaje" locks the session again and goes back to punches.
        UI(Sub() F.Form1.MarcarFichajeToolStripMenuItem.PerformClick())
        Const sql = "SELECT COUNT(*) FROM incidencias WHERE codusuario = @p0 AND incidencia = '3' AND hora_final IS "
        Assert.Equal(1L, Valor(sql & "NOT NULL", ana))
        Assert.Equal(0L, Valor(sql & "NULL", ana))
        Assert.Equal(1L, Valor(sql & "NULL", bea))
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM fichajes WHERE codusuario IN (@p0, @p1)", ana, bea))
    End Sub

    ''' <summary>Buscar lists the user's incidences between the dates with their hours and the
    ''' total, in hours past 24 too; Exportar writes them to c:\Informes.</summary>
    <Fact>
    Public Sub Listado_y_exportar()
        ' A deleted user leaves a gap: list positions and user codes then differ.
        Valor("DELETE FROM usuarios WHERE id = @p0", AltaUsuario("Leo 6011", "6011"))
        Dim id = AltaUsuario("Eva 6010", "6010")
        Valor("INSERT INTO incidencias(codusuario, usuario, fecha, hora_inicio, hora_final, incidencia, nombre_incidencia) " &
              "VALUES(@p0, 'Eva 6010', CURDATE(), @p1, @p2, '2', 'Visita'), (@p0, 'Eva 6010', CURDATE(), @p3, @p4, '1', 'Baja')",
              id, CStr(Today.AddHours(9)), CStr(Today.AddHours(11.5)), CStr(Today), CStr(Today.AddHours(23)))
        Dim vista As DataView = Nothing, total As String = Nothing
        EnDialogo(Function() F.Form1.ListadoDeIncidenciasToolStripMenuItem, Function() F.Listadoinci,
                  Sub()
                      With F.Listadoinci
                          .usuariosempa.SelectedItem = id & " - Eva 6010"
                          .Button1.PerformClick()
                          vista = .DataGrid4.DataSource
                          total = .thoras.Text
                          .Button2.PerformClick()
                      End With
                  End Sub)
        Assert.Equal(2, vista.Count)
        Dim fila = vista.Cast(Of DataRowView).Single(Function(r) r("incidencia") = "2").Row.ItemArray
        Assert.Equal({"Eva 6010", "2", "Visita", CStr(#2:30:00 AM#)}, {fila(2), fila(4), fila(5), fila(8)})
        Assert.Equal("Total Horas en Incidencias: 25:30:00", total)
        Dim csv = Directory.GetFiles("c:/Informes").OrderBy(Function(n) File.GetLastWriteTime(n)).Last
        Assert.Contains(";Eva 6010;", File.ReadAllText(csv))
    End Sub

    ''' <summary>empleinci lists the open incidences; Actualizar lists them again.</summary>
    <Fact>
    Public Sub Empleados_en_incidencia()
        Dim lista As String() = Nothing
        UI(Sub()
               Cuando(Function() F.empleinci.Visible,
                      Sub()
                          Valor("INSERT INTO incidencias(codusuario, usuario, fecha, hora_inicio, hora_final, incidencia) VALUES('6020', 'Rosa 6020', CURDATE(), '9:00', '10:00', '1'), ('6021', 'Juan 6021', CURDATE(), '9:00', NULL, '1')")
                          F.empleinci.Button1.PerformClick()
                          lista = F.empleinci.ListBox1.Items.Cast(Of String).ToArray
                          F.empleinci.Button2.PerformClick()
                      End Sub)
               F.Form1.EmpleadosEnIncidenciaAcToolStripMenuItem.PerformClick()
           End Sub)
        Dim tipo1 = Valor("SELECT descripcion FROM tipos_incidencia WHERE id = 1")
        Assert.Contains("Juan 6021" & vbTab & tipo1, lista)
        Assert.DoesNotContain(lista, Function(l) l.StartsWith("Rosa 6020"))
    End Sub
End Class
