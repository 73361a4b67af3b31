Public Class OrdenesTests
    <Fact>
    Public Sub NuevaOrdenSeGuardaYAbreElEquipo()
        Preparar()
        Dim orden = Global.Servicios.My.Forms.ordenes
        Valor("INSERT INTO equipos(equipoid, eserial, eidcliente, estatus) VALUES(5, 'S-5', 3, 'SIN ORDENES')")
        ' As NuevaOrden fills the form, with sequential numbers on and no lot.
        YesIUse = 1
        LoteOrden.Length = 0
        orden.lblorden.Text = "Usar Numero Secuencial"
        orden.lbledquipo.Text = "5"
        orden.lblidcliente.Text = "3"
        orden.lblfecha.Text = "01/02/2025"
        orden.Label16.Text = "NUEVA"
        orden.TextBox6.Text = "NO ENCIENDE"
        orden.CheckBox2.Checked = True
        orden.CheckBox21.Checked = True
        orden.TextBox1.Text = "RAYADO"
        Assert.True(orden.GuardarOrden())
        YesIUse = 0
        orden.Dispose()

        Assert.True(FindLocalOrden("1", 0))
        orden = Global.Servicios.My.Forms.ordenes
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
        Valor("INSERT INTO equipos(equipoid, eserial, estatus) VALUES(8, 'S-8', 'ORDEN ABIERTA'); INSERT INTO ordenes(otempc, oequipoid, ofecha) VALUES('88', 8, '01/02/2025')")
        ' The 30-day demo, started as the activation screen starts it, lets Legaliza through.
        Assert.True(New ParamOnlyDordaBex().MakeDeCositasNew("J000000010"))
        Assert.True(FindLocalOrden("88", 0))
        Dim entrega = Global.Servicios.My.Forms.entregar
        entrega.Label11.Text = "88"
        entrega.Show()
        entrega.NumericUpDown1.Value = 30
        ' The demo notice, the closing message and the print dialog are closed unanswered.
        Using cierre As New Timer With {.Interval = 300, .Enabled = True}
            AddHandler cierre.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(v) v.Modal).ToList().ForEach(Sub(v) v.Close())
            entrega.Button1.PerformClick()
        End Using
        Assert.Equal(1, CInt(Valor("select ostatus from ordenes where otempc='88'")))
        Assert.Equal(Today.ToShortDateString, Valor("select fechac from ordenes where otempc='88'"))
        Assert.Equal(Today.AddDays(30).ToShortDateString, Valor("select ogarantia from ordenes where otempc='88'"))
        Assert.Equal("ORDEN CERRADA", Valor("select estatus from equipos where equipoid=8"))
    End Sub
End Class
