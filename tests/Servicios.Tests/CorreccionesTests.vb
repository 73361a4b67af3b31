Imports System.Drawing.Printing
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

Public Class CorreccionesTests
    <Fact>
    Public Sub LaConfiguracionDeCorreoGuardadaSirveParaEnviarDosVeces()
        Preparar()
        My.Computer.FileSystem.CreateDirectory(RutaMain.ToString & Empfolder & "Data")
        Dim escucha As New TcpListener(IPAddress.Loopback, 0)
        escucha.Start()
        Dim c As New Correo
        Dim puerto As Integer = CType(escucha.LocalEndpoint, IPEndPoint).Port
        Assert.True(c.Save_Correo("taller@example.com|127.0.0.1|" & puerto & "|taller@example.com||cliente@example.com|0|0|0"))
        ' The order's receipt is written again before each send, as the order's mail button does.
        Dim adjunto As String = Path.Combine(RutaMain.ToString, "recibo.pdf")
        For Each asunto As String In {"Orden lista", "Orden lista de nuevo"}
            File.WriteAllText(adjunto, asunto)
            Dim recibido As String = ""
            Dim servidor = Threading.Tasks.Task.Run(Sub() recibido = RecibirUnCorreo(escucha))
            Assert.True(c.Enviar_correo("", asunto, "Su equipo esta listo", adjunto))
            servidor.Wait(5000)
            Assert.Contains("RCPT TO:<cliente@example.com>", recibido)
            Assert.Contains("Subject: " & asunto, recibido)
        Next
        escucha.Stop()
    End Sub

    ''' <summary>Answers one SMTP session on the listener and gives back all that the client sent.</summary>
    Private Shared Function RecibirUnCorreo(ByVal escucha As TcpListener) As String
        Dim texto As New Text.StringBuilder
        Using cliente = escucha.AcceptTcpClient(), flujo = cliente.GetStream(),
              lector As New StreamReader(flujo), escritor As New StreamWriter(flujo) With {.AutoFlush = True, .NewLine = vbCrLf}
            escritor.WriteLine("220 prueba")
            Dim enDatos As Boolean = False
            Do
                Dim linea As String = lector.ReadLine()
                If linea Is Nothing Then Exit Do
                texto.AppendLine(linea)
                If enDatos Then
                    If linea = "." Then enDatos = False : escritor.WriteLine("250 ok")
                ElseIf linea.StartsWith("DATA") Then
                    enDatos = True : escritor.WriteLine("354 siga")
                ElseIf linea.StartsWith("QUIT") Then
                    escritor.WriteLine("221 adios") : Exit Do
                Else
                    escritor.WriteLine("250 ok")
                End If
            Loop
        End Using
        Return texto.ToString
    End Function

    <Fact>
    Public Sub ElRolDelIngresoVieneDelNivelGuardado()
        Preparar()
        Assert.True(CrearVarios("INSERT INTO usuarios(user, password, permisos, logsg, logsr) VALUES('ana', SHA2('1234',256), '1111', 21, 0)", 1))
        Assert.True(IngresoSafeKeyPass("ana", "1234"))
        Assert.Equal("usuario", Quien_Es)
        Assert.False(IngresoSafeKeyPass("ana", "clave mala"))
    End Sub

    <Fact>
    Public Sub ModificarSinRetipearLaClaveLaConserva()
        Preparar()
        Dim usuarios As New UsuariosF
        Assert.True(usuarios.CreateUser("luis", "4321", "", 25, 0))
        Dim guardada As String = Valor("SELECT password FROM usuarios WHERE user='luis'")
        Assert.True(usuarios.UpdateUser("luis", "luis", guardada, "1111", 22, 0))
        Assert.True(IngresoSafeKeyPass("luis", "4321"))
    End Sub

    <Fact>
    Public Sub UnCampoOpcionalVacioSeGuardaVacio()
        Preparar()
        ' A new customer with no e-mail, as the RIF search offers it (its question closed unanswered
        ' goes on).
        Dim pclientes = Global.Servicios.My.Forms.clientes
        pclientes.txtsearch.Text = "V99"
        ConDialogos(Sub() pclientes.FindCliente("V99", 1))
        pclientes.txtnombre.Text = "ANA"
        pclientes.txttel.Text = "0414"
        ConDialogos(Sub() pclientes.tlsave.PerformClick())
        Assert.Equal("", Valor("SELECT ccorreo FROM clientes WHERE crif='V99'"))
        pclientes.Dispose()
        ' A new equipment with no "Otros": its question answered Yes, the type picker closed.
        Dim pequipos = Global.Servicios.My.Forms.equipos
        ConDialogos(Sub() pequipos.FindEquipo("S-9"),
                    Function(v)
                        If v.AcceptButton Is Nothing Then Return False
                        v.AcceptButton.PerformClick()
                        Return True
                    End Function)
        pequipos.txttipo.Text = "LAPTOP"
        pequipos.txtmarca.Text = "MARCA"
        pequipos.txtidcliente.Text = "1"
        ConDialogos(Sub() pequipos.tlsave.PerformClick())
        Assert.Equal("", Valor("SELECT eotros FROM equipos WHERE eserial='S-9'"))
        pequipos.Dispose()
    End Sub

    <Fact>
    Public Sub LaPestanaDeLotesListaLosLotesDelCliente()
        Preparar()
        Valor("INSERT INTO clientes (clienteid, crif, cnombre) VALUES (12, 'V12', 'ANA')")
        Dim engines As String = CarpetaDeLotesVacia()
        File.WriteAllText(engines & "12.15-12-2026.sss", "")
        File.WriteAllText(engines & "13.15-12-2026.sss", "")
        Dim pantalla = Global.Servicios.My.Forms.clientes
        pantalla.FindCliente("12", 0)
        Assert.Equal(1, pantalla.db33.Rows.Count)
        Assert.Equal("15/12/2026", pantalla.db33.Item(0, 0).Value)
        Assert.Equal("12.15-12-2026.sss", pantalla.db33.Item(2, 0).Value)
        pantalla.Dispose()
    End Sub

    ''' <summary>The company's lot folder (Engines), made when missing, with no lot files in it.</summary>
    Private Shared Function CarpetaDeLotesVacia() As String
        Dim engines As String = RutaMain.ToString & Empfolder & "Engines\"
        My.Computer.FileSystem.CreateDirectory(engines)
        For Each viejo As String In Directory.GetFiles(engines, "*.sss")
            File.Delete(viejo)
        Next
        Return engines
    End Function

    <Fact>
    Public Sub LaPlantillaDeOrdenesConservaSusTextos()
        Preparar()
        My.Computer.FileSystem.CreateDirectory(RutaMain.ToString & Empfolder & "Engines")
        ' As a user saves it: "Modificar", the template's tab, its button (open to the demo); the
        ' notices are closed unanswered.
        Using ajustes As New setup
            ajustes.Show()
            ConDialogos(Sub() ajustes.tlmodif.PerformClick())
            ajustes.TabMain.SelectedTab = ajustes.TabPage3
            ajustes.t1.Text = "Pantalla"
            ajustes.t2.Text = "Batería"
            ConDemo(Sub() ConDialogos(Sub() ajustes.btnplan.PerformClick()))
        End Using
        Orden_iload()
        Dim orden = Global.Servicios.My.Forms.ordenes
        Assert.Equal("Pantalla", orden.CheckBox1.Text)
        Assert.Equal("Batería", orden.CheckBox2.Text)
        orden.Dispose()
    End Sub

    <Fact>
    Public Sub ElLoteElegidoSeImprimeConTodasSusFilas()
        Preparar()
        Valor("INSERT INTO clientes (clienteid, crif, cnombre) VALUES (12, 'V12', 'ANA'), (13, 'V13', 'LUIS')")
        Dim engines As String = CarpetaDeLotesVacia()
        Dim filas As String = "S1" & vbTab & "LAPTOP" & vbTab & "NO ENCIENDE" & vbTab & "NO" & vbTab & "" & vbTab & "" & vbNewLine &
                              "S2" & vbTab & "MONITOR" & vbTab & "SIN IMAGEN" & vbTab & "NO" & vbTab & "" & vbTab & "" & vbNewLine
        File.WriteAllText(engines & "12.14-12-2026.sss", filas)
        File.WriteAllText(engines & "12.15-12-2026.sss", filas)
        File.WriteAllText(engines & "13.15-12-2026.sss", filas)
        ' Browse mode, as the main window opens it; the second lot of customer 12 is clicked.
        Dim pantalla = Global.Servicios.My.Forms.clientes
        pantalla.button1.Visible = False
        pantalla.Show()
        pantalla.FindCliente("12", 0)
        pantalla.db33.CurrentCell = pantalla.db33.Item(0, 1)
        Evento(pantalla.db33, GetType(DataGridView), "OnCellClick", New DataGridViewCellEventArgs(0, 1))
        ' Customer 13 has one lot: its double-click previews it. Printed on pages that hold one row
        ' each, the two rows take two pages.
        pantalla.FindCliente("13", 0)
        Dim paginas As Integer = 0
        ConDialogos(Sub() Evento(pantalla.db33, GetType(Control), "OnDoubleClick", EventArgs.Empty),
                    Function(v)
                        Dim vista = TryCast(v, PrintPreviewDialog)
                        If vista Is Nothing Then Return False
                        vista.Document.DefaultPageSettings.PaperSize = New PaperSize("Pequeña", 300, 100)
                        vista.Document.DefaultPageSettings.Margins = New Margins(10, 10, 10, 10)
                        Dim controlador As New PreviewPrintController
                        vista.Document.PrintController = controlador
                        vista.Document.Print()
                        paginas = controlador.GetPreviewPageInfo().Length
                        Return False
                    End Function)
        pantalla.Dispose()
        Assert.Equal(2, paginas)
    End Sub

    ''' <summary>Raises a control's event as a user's click does, through its protected On method.</summary>
    Private Shared Sub Evento(ByVal control As Control, ByVal tipo As Type, ByVal metodo As String, ByVal args As EventArgs)
        tipo.GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {args.GetType()}, Nothing).Invoke(control, New Object() {args})
    End Sub

    <Fact>
    Public Sub LaConfiguracionCargaConBanderasVaciasYAvisaSiFalla()
        Preparar()
        ' A company row of an older database, its flag empty: the fields after it still load.
        Valor("ALTER TABLE fijos MODIFY hvende TINYINT NULL; UPDATE fijos SET hvende = NULL, hfmone1 = 'Bs'")
        Using ajustes As New setup
            ajustes.Show()
            Assert.Equal("Bs", ajustes.cmbmoneda.Text)
        End Using
        ' Without the table the settings screen says so.
        Valor("DROP TABLE fijos")
        Dim titulos = TitulosDeDialogos(Sub()
                                            Using ajustes As New setup
                                                ajustes.Show()
                                            End Using
                                        End Sub)
        Assert.Contains("Error al cargar la configuración", titulos)
    End Sub

    <Fact>
    Public Sub ElInformeDeTecnicosAvisaSiLaBusquedaFalla()
        Preparar()
        Valor("DROP TABLE ordenes")
        Using informe As New Tecnicos
            Dim hoy As String = Today.ToShortDateString
            Dim titulos = TitulosDeDialogos(Sub() Assert.False(informe.BuscaporBusquedas(hoy, hoy, "HOY", "Todas", "")))
            Assert.Contains("Error al buscar Ordenes", titulos)
        End Using
    End Sub
End Class
