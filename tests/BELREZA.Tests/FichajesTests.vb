''' <summary>Punch reports and who is working now (empleact), with cards 7000-7999.</summary>
<Collection("BELREZA")>
Public Class FichajesTests

    Private Function Tabla(ByVal grid As DataGridView) As DataRow()
        Return CType(grid.DataSource, DataView).ToTable.Select()
    End Function

    ''' <summary>The user's entry in a report's user list, chosen by its text "id - nombre".</summary>
    Private Sub Elegir(ByVal lista As ComboBox, ByVal id As Integer, ByVal nombre As String)
        lista.SelectedIndex = lista.Items.IndexOf(id & " - " & nombre)
    End Sub

    ''' <summary>A punch of the user on that day, as anotar_fichaje stores it.</summary>
    Private Sub Fichar(ByVal id As Integer, ByVal nombre As String, ByVal fecha As String, ByVal hora As String, ByVal es As String)
        Valor("INSERT INTO fichajes(codusuario,usuario,fecha,hora,accion,ES) VALUES(@p0,@p1,@p2,@p3,'Inicio Sesion',@p4)", CStr(id), nombre, fecha, hora, es)
    End Sub

    ''' <summary>"Buscar" in fichemp for the user between the two dates: the rows, and the total in total.</summary>
    Private Function Emparejados(ByVal id As Integer, ByVal nombre As String, ByVal desde As Date, ByVal hasta As Date, ByRef total As String) As DataRow()
        Dim filas As DataRow() = Nothing, texto As String = Nothing
        EnDialogo(Function() F.Form1.ListadoDeFichajesEmparejadosToolStripMenuItem, Function() F.fichemp,
               Sub()
                   With F.fichemp
                       Elegir(.usuariosempa, id, nombre)
                       .fechalistadosemp1.Value = desde
                       .fechalistadosemp2.Value = hasta
                       .Button1.PerformClick()
                       filas = Tabla(.DataGrid4)
                       texto = .thoras.Text
                   End With
               End Sub)
        total = texto
        Return filas
    End Function

    ''' <summary>"Buscar" in fichtotal between the two dates: every user's row.</summary>
    Private Function Totales(ByVal desde As Date, ByVal hasta As Date) As DataRow()
        Dim filas As DataRow() = Nothing
        EnDialogo(Function() F.Form1.ListadoDeFichajesTotalesToolStripMenuItem, Function() F.fichtotal,
               Sub()
                   With F.fichtotal
                       .fechalistadosemp1.Value = desde
                       .fechalistadosemp2.Value = hasta
                       .Button1.PerformClick()
                       filas = Tabla(.DataGrid4)
                   End With
               End Sub)
        Return filas
    End Function

    ''' <summary>Two users punch in and out; "Todos los usuarios" and today's dates list their
    ''' punches with Entrada/Salida, one chosen user lists only its own; "Exportar a Excel" writes
    ''' that list to a CSV in c:\Informes.</summary>
    <Fact>
    Public Sub Listado_de_fichajes_y_exportar()
        Dim ida = AltaUsuario("Pili", "7001"), idb = AltaUsuario("Quique", "7002")
        For Each t In {"7001", "7002", "7001"}
            Entrar(t)
            Salir()
        Next
        Dim filas, solo As DataRow()
        EnDialogo(Function() F.Form1.ListadoDeFichaesToolStripMenuItem, Function() F.listfich,
               Sub()
                   With F.listfich
                       .fechalistados1.Value = Today
                       .fechalistados2.Value = Today
                       .Button1.PerformClick()
                       filas = Tabla(.DataGrid4)
                       Elegir(.usuarioslistados, idb, "Quique")
                       .Button1.PerformClick()
                       solo = Tabla(.DataGrid4)
                       .Button2.PerformClick()
                   End With
               End Sub)
        Dim mias = filas.Where(Function(r) r("codusuario") = CStr(ida)).Select(Function(r) r("ES")).ToArray
        Assert.Equal({"Entrada", "Salida", "Entrada", "Salida"}, mias)
        Assert.Equal(2, filas.Where(Function(r) r("codusuario") = CStr(idb)).Count)
        Assert.Equal({"Entrada", "Salida"}, solo.Select(Function(r) r("ES")).ToArray)
        Assert.All(solo, Sub(r) Assert.Equal("Quique", r("usuario")))
        Dim csv = Directory.GetFiles("c:/Informes", "*.csv").OrderBy(Function(x) File.GetLastWriteTime(x)).Last
        Dim lineas = File.ReadAllLines(csv)
        Assert.Equal("usuario;fecha;hora;ES", lineas(0))
        Assert.StartsWith("Quique;", lineas(1))
    End Sub

    ''' <summary>A user logs in and out twice; "Buscar" lists each entry with its exit and the
    ''' worked hours, and the totals. A user deleted before it leaves a gap in the ids.</summary>
    <Fact>
    Public Sub Fichajes_emparejados()
        Valor("DELETE FROM usuarios WHERE id = @p0", AltaUsuario("Baja", "7010"))
        Dim id = AltaUsuario("Ramon", "7011")
        For i = 1 To 2
            Entrar("7011")
            Salir()
        Next
        Dim total As String = Nothing
        Dim filas = Emparejados(id, "Ramon", Today, Today, total)
        Dim entradas = Valor("SELECT GROUP_CONCAT(hora ORDER BY id) FROM fichajes WHERE codusuario = @p0 AND ES = 'Entrada'", CStr(id))
        Dim salidas = Valor("SELECT GROUP_CONCAT(hora ORDER BY id) FROM fichajes WHERE codusuario = @p0 AND ES = 'Salida'", CStr(id))
        Assert.Equal(entradas, String.Join(",", filas.Select(Function(r) r("Entrada"))))
        Assert.Equal(salidas, String.Join(",", filas.Select(Function(r) r("Salida"))))
        Assert.All(filas, Sub(r) Assert.Equal("Ramon", r("usuario")))
        Assert.Matches("^Total Horas Trabajadas : 00:00:0\d$", total)
    End Sub

    ''' <summary>Pairing: each entry pairs with the next exit; an entry with no exit after it
    ''' makes no row and adds no hours.</summary>
    <Fact>
    Public Sub Entrada_sin_salida_no_cuenta()
        Dim id = AltaUsuario("Sonia", "7012")
        Fichar(id, "Sonia", "2020-01-06", "08:00:00", "Entrada")
        Fichar(id, "Sonia", "2020-01-06", "12:30:00", "Salida")
        Fichar(id, "Sonia", "2020-01-06", "15:00:00", "Entrada")
        Dim total As String = Nothing
        Dim filas = Emparejados(id, "Sonia", #1/6/2020#, #1/6/2020#, total)
        Assert.Equal(1, filas.Length)
        Assert.Equal("08:00:00", filas(0)("Entrada"))
        Assert.Equal("12:30:00", filas(0)("Salida"))
        Assert.Equal("Total Horas Trabajadas : 04:30:00", total)
    End Sub

    ''' <summary>"Buscar" lists every user with the hours worked between the two dates.</summary>
    <Fact>
    Public Sub Fichajes_totales()
        Dim idt = AltaUsuario("Tere", "7021"), idu = AltaUsuario("Ulises", "7022")
        Fichar(idt, "Tere", "2020-02-03", "09:00:00", "Entrada")
        Fichar(idt, "Tere", "2020-02-03", "13:00:00", "Salida")
        Fichar(idt, "Tere", "2020-02-04", "14:00:00", "Entrada")
        Fichar(idt, "Tere", "2020-02-04", "18:15:00", "Salida")
        Fichar(idu, "Ulises", "2020-02-05", "10:00:00", "Entrada")
        Fichar(idu, "Ulises", "2020-02-05", "10:30:00", "Salida")
        Dim filas = Totales(#2/3/2020#, #2/4/2020#)
        Dim horas = Function(id As Integer) filas.Single(Function(r) r("codusuario") = CStr(id))("Horas_Trabajadas")
        Assert.Equal("08:15:00", horas(idt))
        Assert.Equal("00:00:00", horas(idu))
        Assert.Equal("2020-02-03", filas(0)("fecha_inicio"))
    End Sub

    ''' <summary>100 days of 8 worked hours, more than a month's worth, add up to 800
    ''' hours in both reports.</summary>
    <Fact>
    Public Sub Mas_de_un_mes_de_horas()
        Dim id = AltaUsuario("Xavi", "7041")
        For d = 0 To 99
            Dim dia = Format(#3/2/2020#.AddDays(d), "yyyy-MM-dd")
            Fichar(id, "Xavi", dia, "09:00:00", "Entrada")
            Fichar(id, "Xavi", dia, "17:00:00", "Salida")
        Next
        Dim total As String = Nothing
        Emparejados(id, "Xavi", #3/2/2020#, #6/9/2020#, total)
        Dim filas = Totales(#3/2/2020#, #6/9/2020#)
        Assert.Equal("Total Horas Trabajadas : 800:00:00", total)
        Assert.Equal("800:00:00", filas.Single(Function(r) r("codusuario") = CStr(id))("Horas_Trabajadas"))
    End Sub

    ''' <summary>A user in session is in the first list, one logged out in the second; once the
    ''' first logs out, "Actualizar" on the dialog as it was left moves it; "Cerrar" closes.</summary>
    <Fact>
    Public Sub Empleados_trabajando()
        AltaUsuario("Vicente", "7031")
        AltaUsuario("Wanda", "7032")
        Entrar("7032")
        Salir()
        Entrar("7031")
        Dim dentro1, fuera1, dentro2, fuera2 As String(), cuenta As String = Nothing
        EnDialogo(Function() F.Form1.EmpleadosTrabajandoActualmenteToolStripMenuItem, Function() F.empleact,
               Sub()
                   dentro1 = F.empleact.ListBox1.Items.Cast(Of String).ToArray
                   fuera1 = F.empleact.ListBox2.Items.Cast(Of String).ToArray
                   cuenta = F.empleact.emplet.Text & "/" & F.empleact.emplea.Text
               End Sub)
        Salir()
        UI(Sub()
               Cuando(Function() F.empleact.Visible,
                      Sub()
                          F.empleact.Button1.PerformClick()
                          dentro2 = F.empleact.ListBox1.Items.Cast(Of String).ToArray
                          fuera2 = F.empleact.ListBox2.Items.Cast(Of String).ToArray
                          F.empleact.Button2.PerformClick()
                      End Sub)
               F.empleact.ShowDialog()
           End Sub)
        Assert.Contains("Vicente", dentro1)
        Assert.Contains("Wanda", fuera1)
        Assert.Equal(dentro1.Length & "/" & fuera1.Length, cuenta)
        Assert.DoesNotContain("Vicente", dentro2)
        Assert.Contains("Vicente", fuera2)
    End Sub
End Class
