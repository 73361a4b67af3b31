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
    Public Sub LaCopiaDeSeguridadSeListaYSeRestaura()
        Preparar()
        RutaMysqlS.Length = 0 : RutaMysqlS.Append("/usr/bin\")
        Dim carpeta As String = Path.Combine(RutaMain.ToString, "copias")
        If Directory.Exists(carpeta) Then Directory.Delete(carpeta, True)
        ' As LeerInicio leaves it: the folder of the settings file with a backslash appended.
        RutaBackup.Length = 0 : RutaBackup.Append(carpeta & "\")
        Valor("INSERT INTO clientes (crif, cnombre) VALUES ('V1', 'ANA'), ('V2', 'LUIS')")
        Assert.False(MakeAccionBackup("", BaseNombre & "_no_existe", "J-1"))
        Assert.False(Directory.EnumerateFiles(carpeta).Any())
        Assert.True(MakeAccionBackup("", DBGlobal, "J-1"))
        Valor("DELETE FROM clientes WHERE crif='V2'")
        ' The form lists the copy; its restore asks to confirm (closed unanswered, it goes on).
        Using copias As New backup
            copias.Show()
            Assert.Equal(1, copias.lstcopias.Items.Count)
            copias.lstcopias.SelectedIndex = 0
            ConDialogos(Sub() copias.btnrestaurar.PerformClick())
        End Using
        Assert.Equal("ANA,LUIS", Valor("SELECT GROUP_CONCAT(cnombre ORDER BY cnombre) FROM clientes"))
    End Sub

    <Fact>
    Public Sub SinLaBaseEliminadaVerificarVerDBFalla()
        Preparar()
        Assert.True(Dkill_dBase(DBGlobal))
        Assert.False(VerificarVerDB())
    End Sub
End Class
