<Collection("BELREZA")>
Public Class UsuariosTests

    ''' <summary>A card log-in shows the name and records "Inicio Sesion"; Button2 records
    ''' "Fin sesion manual".</summary>
    <Fact>
    Public Sub Entrar_y_salir_con_tarjeta()
        Dim id = AltaUsuario("Luis", "5001", admin:=True)
        Entrar("5001")
        UI(Sub()
               Assert.Equal("Luis", F.Form1.textcompro2.Text)
               Assert.True(F.Form1.Button2.Visible)
           End Sub)
        Salir()
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM fichajes WHERE codusuario = @p0 AND accion = 'Inicio Sesion'", id))
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM fichajes WHERE codusuario = @p0 AND accion = 'Fin sesion manual'", id))
    End Sub
End Class
