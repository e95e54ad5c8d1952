<Collection("BELREZA")>
Public Class SoftwareTests

    ''' <summary>confisoftware adds xclock and xeyes and edits xeyes; a user with only xclock
    ''' sees only its slot; softN starts it once (punch), the slot's timer shows ventN, vent1 runs, CN kills it
    ''' (punch); a program quit by itself resets the slot; log-out closes a running one.</summary>
    <Fact>
    Public Sub Configurar_lanzar_y_cerrar_programas()
        AltaUsuario("Admin 8000", "8000", admin:=True)
        Entrar("8000")
        UI(Sub()
               Cuando(Function() F.confisoftware.Visible,
                      Sub()
                          With F.confisoftware
                              For Each p In {"xclock -geometry 80x80", "xeyes"}
                                  .descdepartamento.Text = "P8 " & p.Split(" "c)(0)
                                  .TextBox1.Text = "/usr/bin/" & p
                                  .TextBox3.Text = p.Split(" "c)(0)
                                  .TextBox5.Text = "10"
                                  .Button1.PerformClick()
                              Next
                              ClicFila(.DataGrid2, "nombre", "P8 xeyes")
                              Assert.Equal("/usr/bin/xeyes", .TextBox2.Text)
                              .descdepartamenton.Text = "P8 Ojos"
                              .guardep.PerformClick()
                              .Close()
                          End With
                      End Sub)
               F.Form1.Button24.PerformClick()
           End Sub)
        Salir()
        Dim n As Integer = Valor("SELECT id FROM confisoftware WHERE nombre = 'P8 xclock'")
        Dim m As Integer = Valor("SELECT id FROM confisoftware WHERE nombre = 'P8 Ojos'")
        Assert.Equal("xeyes", Valor("SELECT nombre_proceso FROM confisoftware WHERE id = @p0", m))
        Dim id = AltaUsuario("Pilar", "8001", programas:={n})
        Dim ctl = Function(nombre As String) Todos(F.Form1).First(Function(c) c.Name.ToLower = nombre.ToLower)
        Dim vent = Function() F.Form1.StatusStrip1.Items("vent" & n)
        Dim corre = Function() Process.GetProcessesByName("xclock")
        Dim fuera = False
        Entrar("8001")
        Try
            UI(Sub()
                   Assert.True(ctl("soft" & n).Visible)
                   Assert.False(ctl("soft" & m).Visible)
                   CType(ctl("soft" & n), Button).PerformClick()
               End Sub)
            Assert.True(Esperar(Function() vent().Visible), "ventN shows while it runs")
            ' xclock is slot 1 on the new database: vent1 brings its windows back (user32 stand-in).
            UI(Sub()
                   Assert.Equal("xclock", F.Form1.np1.Text)
                   F.Form1.vent1.PerformButtonClick()
               End Sub)
            UI(Sub() CType(ctl("soft" & n), Button).PerformClick())
            UI(Sub() Assert.Equal("P8 xclock", vent().Text))
            Assert.Single(corre())
            UI(Sub() CType(ctl("c" & n), Button).PerformClick())
            Assert.True(Esperar(Function() corre().Length = 0 AndAlso Not vent().Visible), "CN kills it")

            UI(Sub() CType(ctl("soft" & n), Button).PerformClick())
            Assert.True(Esperar(Function() vent().Visible), "started again")
            corre().ToList.ForEach(Sub(p) p.Kill())
            Assert.True(Esperar(Function() Not vent().Visible AndAlso Not ctl("c" & n).Visible), "slot resets when it ends")

            UI(Sub() CType(ctl("soft" & n), Button).PerformClick())
            Assert.True(Esperar(Function() corre().Length = 1), "started a third time")
            Salir()
            fuera = True
            Assert.True(Esperar(Function() corre().Length = 0), "log-out closes it")
        Finally
            If Not fuera Then Salir()
            corre().ToList.ForEach(Sub(p) p.Kill())
        End Try
        Assert.Equal(3L, Valor("SELECT COUNT(*) FROM fichajes WHERE codusuario = @p0 AND accion = 'Inicio programa xclock'", id))
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM fichajes WHERE codusuario = @p0 AND accion = 'Fin programa xclock manual'", id))
    End Sub
End Class
