Public Class ccobro
    ' Whoever opens the window sets date1; whoever creates the lock types the unlock key.
    ''' <summary>
    ''' Appends the line that Acobro reads (the last one): lock date, key and contact, separated by
    ''' tabs and encrypted. The date comes from Value (under Mono, Text stays empty while the control
    ''' has not been shown).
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
