Public Class enviarcorreo
    ' Quien abre la ventana llena txtrecip, TextBox1 (asunto) y TextBox3 (mensaje); Load no los cambia.
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Trim(txtrecip.Text) = "" Then
            MsgBox("¡Indique al menos un destinatario!", vbExclamation, "Enviar Correo")
            txtrecip.Focus()
            Exit Sub
        End If
        Dim C As New Correo
        Me.Cursor = Cursors.WaitCursor
        ' Correo envía el mensaje como HTML, así que los saltos de línea pasan a <br>.
        Dim enviado As Boolean = C.Enviar_correo(txtrecip.Text, TextBox1.Text, Replace(TextBox3.Text, vbNewLine, "<br>"), "")
        Me.Cursor = Cursors.Default
        If enviado Then
            MsgBox("¡Correo enviado Satisfactoriamente!", vbInformation, "Enviar Correo")
            Me.Close()
            Me.Dispose()
        Else
            MsgBox("¡No se puede enviar el correo!", vbExclamation, "Enviar Correo")
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' La dirección elegida en la lista se agrega a txtrecip (listasimple.proceder).
        listasimple.Abrir_Correos("Lista de Correos")
        listasimple.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
