Imports System.Net
Imports System.Net.Sockets

Public Class CorreccionesTests
    <Fact>
    Public Sub LaConfiguracionDeCorreoGuardadaSirveParaEnviar()
        Preparar()
        My.Computer.FileSystem.CreateDirectory(RutaMain.ToString & Empfolder & "Data")
        Dim escucha As New TcpListener(IPAddress.Loopback, 0)
        escucha.Start()
        Dim recibido As String = ""
        Dim servidor = Threading.Tasks.Task.Run(Sub() recibido = RecibirUnCorreo(escucha))
        Dim c As New Correo
        Dim puerto As Integer = CType(escucha.LocalEndpoint, IPEndPoint).Port
        Assert.True(c.Save_Correo("taller@example.com|127.0.0.1|" & puerto & "|taller@example.com||cliente@example.com|0|0|0"))
        Assert.True(c.Enviar_correo("", "Orden lista", "Su equipo esta listo", ""))
        servidor.Wait(5000)
        escucha.Stop()
        Assert.Contains("RCPT TO:<cliente@example.com>", recibido)
        Assert.Contains("Orden lista", recibido)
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
        Assert.Equal("usuario avanzado", Quien_Es)
    End Sub
End Class
