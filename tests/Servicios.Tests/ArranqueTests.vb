Public Class ArranqueTests
    <Fact>
    Public Sub ArranqueLeeLaBaseYLaCompania()
        Preparar("TALLER DE PRUEBA")
        Assert.True(VerificarVerDB())
        Assert.True(CargarSetupValues())
        Assert.Equal("TALLER DE PRUEBA", NombreEmpresa.ToString)
        Assert.Equal("RIF", IDPAIS.ToString)
    End Sub
End Class
