Public Class BaseDeDatosTests
    <Fact>
    Public Sub CrearDBaseHaceUnaBaseQueElProgramaAcepta()
        Preparar()
        Valor("DROP DATABASE IF EXISTS " & BaseNombre & "_nueva")
        DBGlobal = BaseNombre & "_nueva"
        Assert.True(CrearDBase(DBGlobal, 1))
        Assert.True(VerificarVerDB())
        Assert.True(CargarSetupValues())
        Assert.Equal("17", Valor("SELECT hdbmysqlversion FROM fijos"))
        Valor("DROP DATABASE " & DBGlobal)
    End Sub

    <Fact>
    Public Sub UnaBaseEnVersion15SubeA17YConservaSusFilas()
        Preparar()
        Valor("INSERT INTO clientes (crif, cnombre) VALUES ('V1', 'ANA')")
        Valor("ALTER TABLE clientes DROP COLUMN ccorreo; DROP TABLE vendedores; UPDATE fijos SET hdbmysqlversion = ' 15'")
        Assert.True(VerificarVerDB())
        Assert.Equal("17", Valor("SELECT hdbmysqlversion FROM fijos"))
        Assert.Equal("ANA", Valor("SELECT cnombre FROM clientes WHERE ccorreo = ''"))
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM vendedores"))
    End Sub

    <Fact>
    Public Sub LaCopiaDeSeguridadSeRestauraEnUnaBaseVacia()
        Preparar()
        RutaMysqlS.Length = 0 : RutaMysqlS.Append("/usr/bin\")
        Dim carpeta As String = Path.Combine(RutaMain.ToString, "copias") & Path.DirectorySeparatorChar
        If Directory.Exists(carpeta) Then Directory.Delete(carpeta, True)
        Directory.CreateDirectory(carpeta)
        RutaBackup.Length = 0 : RutaBackup.Append(carpeta)
        Valor("INSERT INTO clientes (crif, cnombre) VALUES ('V1', 'ANA'), ('V2', 'LUIS')")
        Assert.False(MakeAccionBackup("", BaseNombre & "_no_existe", "J-1"))
        Assert.Empty(Directory.GetFiles(carpeta))
        Assert.True(MakeAccionBackup("", DBGlobal, "J-1"))
        Valor("DROP DATABASE IF EXISTS " & BaseNombre & "_copia; CREATE DATABASE " & BaseNombre & "_copia")
        Assert.True(HerramientaMysql("mysql", BaseNombre & "_copia", Directory.GetFiles(carpeta).Single()))
        Assert.Equal("ANA,LUIS", Valor("SELECT GROUP_CONCAT(cnombre ORDER BY cnombre) FROM " & BaseNombre & "_copia.clientes"))
        Valor("DROP DATABASE " & BaseNombre & "_copia")
    End Sub

    <Fact>
    Public Sub SinLaBaseEliminadaVerificarVerDBFalla()
        Preparar()
        Assert.True(Dkill_dBase(DBGlobal))
        Assert.False(VerificarVerDB())
    End Sub
End Class
