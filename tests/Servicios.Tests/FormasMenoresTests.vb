''' <summary>
''' ConfRut, ccobro and Pagados through the program's own save and read code.
''' </summary>
Public Class FormasMenoresTests
    <Fact>
    Public Sub ConfRutEscribeLoQueLeerInicioLee()
        Preparar()
        Using f As New ConfRut
            f.txtservidor.Text = "servidor1"
            f.txtbase.Text = "base_"
            f.txtnumero.Text = "7"
            f.txtusuario.Text = "muñoz"
            f.txtclave.Text = "servicios"
            f.txtruta.Text = "/datos"
            f.txtrespaldo.Text = "/respaldos/"
            f.txtcarpeta.Text = "3"
            Assert.True(f.GuardarRutas())
        End Using
        Try
            Assert.True(LeerInicio())
            Assert.Equal("servidor1", Ser_localHost)
            Assert.Equal("base_7", DBGlobal)
            Assert.Equal("/datos\", RutaMain.ToString)
            Assert.Equal("/respaldos/\", RutaBackup.ToString)
            Assert.Equal("Ifold3\", Empfolder)
            Assert.Equal("muñoz", UserDordabexRoot)
            Assert.Equal("servicios", PassDordabexRoot)
        Finally
            My.Computer.FileSystem.DeleteFile(RutaLocal.ToString & Tnfileinfo)
            Empfolder = TnFold & "\"
        End Try
    End Sub

    <Theory>
    <InlineData(-1, False)>
    <InlineData(1, True)>
    Public Sub CcobroBloqueaDesdeLaFechaDeCobro(ByVal dias As Integer, ByVal sigueAbierto As Boolean)
        Preparar()
        Dim archivo As String = RutaMain.ToString & Empfolder & "Ventas\10108.co1"
        If My.Computer.FileSystem.FileExists(archivo) Then My.Computer.FileSystem.DeleteFile(archivo)
        Using f As New ccobro
            f.date1.Value = Today.AddDays(dias)
            f.txtclave.Text = "Abrete7"
            f.txtcontacto.Text = "Soporte"
            Assert.True(f.GuardarCobro())
        End Using
        Dim principal = Global.Servicios.My.Forms.main
        principal.BloquearCTRL(True)
        ' The lock shows messages and asks for the key; they are closed unanswered.
        ConDialogos(AddressOf Acobro)
        Assert.Equal(sigueAbierto, principal.btncustomers.Enabled)
    End Sub

    <Fact>
    Public Sub PagosDeTecnicosVuelvenAPagados()
        Preparar()
        Dim engines As String = RutaMain.ToString & Empfolder & "Engines"
        My.Computer.FileSystem.CreateDirectory(engines)
        For Each viejo As String In Directory.GetFiles(engines, "*.pte")
            File.Delete(viejo)
        Next
        Dim hoy As String = Today.Date
        Hist_PagoTecnico(hoy, "10:00" & vbTab & "A1" & vbTab & hoy & vbTab & "50" & vbTab & "PEDRO" & vbTab & "Sin Pagar")
        Hist_PagoTecnico(hoy, "11:00" & vbTab & "A2" & vbTab & hoy & vbTab & "80" & vbTab & "JUAN" & vbTab & "Sin Pagar")
        Dim historico = Global.Servicios.My.Forms.Pagados
        AHist_tecnico(hoy, "")
        Assert.Equal(2, historico.db1.Rows.Count)
        AHist_tecnico(hoy, "JUAN")
        Assert.Equal(1, historico.db1.Rows.Count)
        Assert.Equal("A2", historico.db1.Item(2, 0).Value)
    End Sub
End Class
