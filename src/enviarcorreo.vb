Public Class enviarcorreo
    ' Whoever opens the window fills txtrecip, TextBox1 (subject) and TextBox3 (message); Load keeps them.
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Trim(txtrecip.Text) = "" Then
            MsgBox("¡Indique al menos un destinatario!", vbExclamation, "Enviar Correo")
            txtrecip.Focus()
            Exit Sub
        End If
        Dim C As New Correo
        Me.Cursor = Cursors.WaitCursor
        ' Correo sends the message as HTML, so line breaks become <br>.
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
        ' The address chosen in the list is added to txtrecip (listasimple.proceder).
        listasimple.Abrir_Correos("Lista de Correos")
        listasimple.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
