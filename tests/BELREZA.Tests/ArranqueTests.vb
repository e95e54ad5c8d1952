<Collection("BELREZA")>
Public Class ArranqueTests

    ''' <summary>J1-J3: after the trial and Crear BD, the second start connects, finds schema 1.18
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
End Class
