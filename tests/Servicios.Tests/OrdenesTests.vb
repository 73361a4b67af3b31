Public Class OrdenesTests
    <Fact>
    Public Sub NuevaOrdenSeGuardaYAbreElEquipo()
        Preparar()
        Valor("INSERT INTO equipos(equipoid, eserial, eidcliente, estatus) VALUES(5, 'S-5', 3, 'SIN ORDENES')")
        YesIUse = 1
        ' The equipment screen asks to confirm (closed unanswered, it goes on) and opens the order,
        ' which is filled in and saved with its own button; its receipt's print dialog is closed.
        Dim pantalla = Global.Servicios.My.Forms.equipos
        pantalla.FindEquipo("S-5")
        ConDialogos(Sub() pantalla.tlnuworden.PerformClick(),
                    Function(v)
                        Dim nueva = TryCast(v, ordenes)
                        If nueva Is Nothing Then Return False
                        nueva.TextBox6.Text = "NO ENCIENDE"
                        nueva.CheckBox2.Checked = True
                        nueva.CheckBox21.Checked = True
                        nueva.TextBox1.Text = "RAYADO"
                        nueva.BeginInvoke(Sub()
                                              nueva.Button5.PerformClick()
                                              nueva.Close()
                                          End Sub)
                        Return True
                    End Function)
        YesIUse = 0

        Assert.True(FindLocalOrden("1", 0))
        Dim orden = Global.Servicios.My.Forms.ordenes
        Assert.Equal("NO ENCIENDE", orden.TextBox6.Text)
        Assert.Equal(CheckState.Unchecked, orden.CheckBox1.CheckState)
        Assert.Equal(CheckState.Checked, orden.CheckBox2.CheckState)
        Assert.Equal(CheckState.Checked, orden.CheckBox21.CheckState)
        Assert.Equal("RAYADO", orden.TextBox1.Text)
        Assert.Equal("ORDEN ABIERTA", Valor("select estatus from equipos where equipoid=5"))
        orden.Dispose()
    End Sub

    <Fact>
    Public Sub OrdenCerradaNoSeEntregaDeNuevo()
        Preparar()
        Valor("INSERT INTO ordenes(otempc, oequipoid, ostatus, fechac) VALUES('77', 5, 1, '01/02/2025')")
        Assert.True(FindLocalOrden("77", 0))
        Dim orden = Global.Servicios.My.Forms.ordenes
        ' equipos.AcctuarEn enables delivery for every order it opens.
        orden.btnfin.Enabled = True
        orden.Show()
        Assert.Equal("Cerrada", orden.lblestatus.Text)
        Assert.False(orden.btnfin.Enabled)
        orden.Close()
    End Sub

    <Fact>
    Public Sub EntregarCierraLaOrdenYElEquipo()
        Preparar()
        ' The equipment's customer has an e-mail; the order carries no customer id.
        Valor("INSERT INTO clientes(clienteid, crif, cnombre, ccorreo) VALUES(4, 'V4', 'ANA', 'ana@example.com'); INSERT INTO equipos(equipoid, eserial, eidcliente, estatus) VALUES(8, 'S-8', 4, 'ORDEN ABIERTA'); INSERT INTO ordenes(otempc, oequipoid, ofecha) VALUES('88', 8, '01/02/2025')")
        Assert.True(FindLocalOrden("88", 0))
        Dim entrega = Global.Servicios.My.Forms.entregar
        entrega.Label11.Text = "88"
        entrega.Show()
        entrega.NumericUpDown1.Value = 30
        ' The demo lets Legaliza through; its notice, the closing message and the print dialog are
        ' closed unanswered.
        ConDemo(Sub() ConDialogos(Sub() entrega.Button1.PerformClick()))
        Assert.Equal(1, CInt(Valor("select ostatus from ordenes where otempc='88'")))
        Assert.Equal(Today.ToShortDateString, Valor("select fechac from ordenes where otempc='88'"))
        Assert.Equal(Today.AddDays(30).ToShortDateString, Valor("select ogarantia from ordenes where otempc='88'"))
        Assert.Equal("ORDEN CERRADA", Valor("select estatus from equipos where equipoid=8"))
        ' The report's print dialog was offered and the delivery form closed itself.
        Assert.True(entrega.IsDisposed)
    End Sub
End Class
