<Collection("BELREZA")>
Public Class DepartamentosHorariosTests

    Private Function Celdas(ByVal grid As DataGridView, ByVal columna As String) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(columna).Value)).ToList
    End Function

    ''' <summary>Añadir stores the department and lists it (grid, new-user form); a row click
    ''' and "Modificar Departamento" rename it.</summary>
    <Fact>
    Public Sub Departamento_se_anade_y_renombra()
        Dim rejilla As List(Of String) = Nothing, alta As List(Of String) = Nothing
        EnDialogo(Function() F.Form1.DepartametosToolStripMenuItem, Function() F.departamentos,
                  Sub()
                      With F.departamentos
                          .descdepartamento.Text = "Dep4001"
                          .Button1.PerformClick()
                          alta = F.altausuario.departamentoALTA.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToList
                          ClicFila(.DataGrid2, "descripcion", "Dep4001")
                          .descdepartamenton.Text = "Dep4001 Norte"
                          .guardep.PerformClick()
                          rejilla = Celdas(.DataGrid2, "descripcion")
                      End With
                  End Sub)
        Assert.Contains("Dep4001", alta)
        Assert.Contains("Dep4001 Norte", rejilla)
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM departamentos WHERE descripcion = 'Dep4001 Norte'"))
    End Sub

    ''' <summary>A section added under the department chosen in depsec is stored under that
    ''' list position and shown; a row click and "Modificar Seccion" rename it.</summary>
    <Fact>
    Public Sub Seccion_se_anade_y_renombra()
        Valor("INSERT INTO departamentos (descripcion) VALUES ('Dep4002')")
        Dim posicion As Integer, rejilla As List(Of String) = Nothing
        EnDialogo(Function() F.Form1.SeccionesToolStripMenuItem, Function() F.secciones,
                  Sub()
                      With F.secciones
                          posicion = .depsec.FindStringExact("Dep4002")
                          .depsec.SelectedIndex = posicion
                          .descseccion.Text = "Sec4002"
                          .Button1.PerformClick()
                          ClicFila(.DataGrid3, "seccion", "Sec4002")
                          .descseccionn.Text = "Sec4002 Caja"
                          .guarsec.PerformClick()
                          rejilla = Celdas(.DataGrid3, "seccion")
                      End With
                  End Sub)
        Assert.True(posicion > 0)
        Assert.Contains("Sec4002 Caja", rejilla)
        Assert.Equal(CStr(posicion), Valor("SELECT ndepartamento FROM secciones WHERE seccion = 'Sec4002 Caja'"))
    End Sub

    ''' <summary>"Guardar" on Nhorario stores the times and day flags under the number shown;
    ''' the new-user form lists that schedule.</summary>
    <Fact>
    Public Sub Horario_nuevo_se_guarda()
        Dim numero As String = Nothing
        EnDialogo(Function() F.Form1.NuevoHorarioToolStripMenuItem, Function() F.Nhorario,
                  Sub()
                      With F.Nhorario
                          numero = .Numnhorario.Text
                          .hentr1_0.Text = "07:40" : .hsal2_6.Text = "14:40"
                          .labo_0.Checked = True : .labo_6.Checked = False
                          .Button1.PerformClick()
                      End With
                  End Sub)
        Assert.Equal("07:40|1|14:40|0", Valor("SELECT CONCAT_WS('|', LHE1, LL, DHS2, DL) FROM horarios WHERE id = @p0", numero))
        Dim lista As List(Of String) = Nothing
        EnDialogo(Function() F.Form1.AltaDeUsuarioToolStripMenuItem, Function() F.altausuario,
                  Sub() lista = F.altausuario.horarioALTA.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToList)
        Assert.Contains(numero, lista)
    End Sub

    ''' <summary>listhorarios loads the chosen schedule, "Guardar Cambios" stores a changed time
    ''' and day flag, and choosing it again shows them.</summary>
    <Fact>
    Public Sub Horario_se_lista_y_cambia()
        Dim columnas = From d In "LMXJVSD" From c In {"HE1", "HS1", "HE2", "HS2", "L"} Select d & c
        Valor("INSERT INTO horarios (" & String.Join(",", columnas) & ") VALUES (" &
              String.Join(",", columnas.Select(Function(c, i) "@p" & i)) & ")",
              columnas.Select(Function(c) If(c.EndsWith("L"), "0", "08:00")).ToArray)
        Dim id = CStr(Valor("SELECT MAX(id) FROM horarios"))
        Dim antes As String = Nothing, despues As String = Nothing, sabado As Boolean
        EnDialogo(Function() F.Form1.ListadoDeHorariosToolStripMenuItem, Function() F.listhorarios,
                  Sub()
                      With F.listhorarios
                          .snhorario.SelectedIndex = .snhorario.FindStringExact(id)
                          .Button5.PerformClick()
                          antes = .hsal2_4.Text
                          .hsal2_4.Text = "17:30" : .labo_5.Checked = True
                          .Button2.PerformClick()
                          .hsal2_4.Text = "" : .labo_5.Checked = False
                          .Button4.PerformClick()
                          .Button5.PerformClick()
                          despues = .hsal2_4.Text : sabado = .labo_5.Checked
                      End With
                  End Sub)
        Assert.Equal("08:00", antes)
        Assert.Equal("17:30", despues)
        Assert.True(sabado)
        Assert.Equal("17:30|1", Valor("SELECT CONCAT_WS('|', VHS2, SL) FROM horarios WHERE id = @p0", id))
    End Sub
End Class
