Public Class ccobro
    ' date1 lo pone quien abre la ventana; la clave de desbloqueo la escribe quien crea el control.
    ''' <summary>
    ''' Agrega la línea que Acobro lee (la última): fecha de bloqueo, clave y contacto separados por
    ''' tabulador y encriptados. La fecha sale de Value (Text queda vacío en Mono mientras el control
    ''' no se ha mostrado).
    ''' </summary>
    Friend Function GuardarCobro() As Boolean
        Dim menT As New Correo
        Try
            My.Computer.FileSystem.CreateDirectory(RutaMain.ToString & Empfolder & "Ventas")
            Return GuardarXCosa_Append(RutaMain.ToString & Empfolder & "Ventas\" & 10108 & ".co1", menT.EncriptarCadena(date1.Value.ToShortDateString & vbTab & Trim(txtclave.Text) & vbTab & Trim(txtcontacto.Text)))
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Trim(txtclave.Text) = "" Then
            MsgBox("¡Escriba la clave de desbloqueo!", vbExclamation, "Control de cobro")
            txtclave.Focus()
            Exit Sub
        End If
        If GuardarCobro() Then
            MsgBox("¡Control de cobro creado! El programa se bloqueará el " & date1.Text & vbNewLine & "hasta que se escriba la clave: " & Trim(txtclave.Text), vbInformation, "Control de cobro")
            Me.Close()
            Me.Dispose()
        Else
            MsgBox("¡No se pudo crear el control de cobro!", vbExclamation, "Control de cobro")
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
