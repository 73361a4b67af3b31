''' <summary>
''' A login form checks a partner user name and password through
''' ParamOnlyDordaBex.CheckValidatePartnerKey. On success it sets the shared SopDeclneNot flag,
''' switches the setup form to its third tab, disables TlSoporte and closes itself. Each failure
''' raises a per-instance counter, appends a line to a log file, and the third failure ends the
''' application. Enter moves from the user box to the password box and then submits; Escape closes
''' the form.
''' </summary>
Public Class PartnerKey

    ''' <summary>
    ''' Failed attempts for this instance only; a new form starts again at zero.
    ''' </summary>
    Private ncunrtr1 As Integer = 0

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Empty fields return without counting as a failed attempt.
        If txtpasword.Text = "" Then Exit Sub
        If txtUser.Text = "" Then Exit Sub

        Dim PartnerKey1 As New ParamOnlyDordaBex

        If PartnerKey1.CheckValidatePartnerKey(txtUser.Text, txtpasword.Text) = True Then
            SopDeclneNot = True
            MsgBox("¡Bienvendio Partner Autorizado!", MsgBoxStyle.Information, "Acceso concedido")
            lblpasw.Text = "Acceso permitido"
            setup.TabMain.SelectTab(2)
            setup.TlSoporte.Enabled = False
            Me.Close()
            Me.Dispose()

        Else
            ncunrtr1 += 1
            MsgBox("¡Datos de Partner Invalidos, Intento (" & ncunrtr1 & " de 3) al tercer intento se bloqueará el programa y se enviará notificación de auditoría!", MsgBoxStyle.Critical, "Datos Incorrectos")
            lblpasw.Text = "Datos invalidos de acceso"
            ' Mid(...,4) drops the first three characters of the date label and the slashes are
            ' removed, so a label shaped dd/mm/yyyy names the file Logmmyyyy.log.
            GuardarCualquierDato_Append(RutaMain.ToString & Empfolder & "Cuentas\Log" & Replace(Mid(main.LblFecaja.Text, 4), "/", "") & ".log", main.LblFecaja.Text & vbTab & TimeOfDay & vbTab & vbTab & vbTab & Yosoy & vbTab & "Intento de intrusión al Módulo de Segruridad de Partners)" & vbTab & UsuarioWin & vbTab & "")
            ' The check runs after logging, so the third failure is written before End stops the
            ' program.
            If ncunrtr1 = 3 Then
                End
            End If
        End If

    End Sub

    Private Sub PartnerKey_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblpasw.Text = "Introduzca sus Datos de acceso"
    End Sub

    Private Sub txtUser_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtUser.KeyPress
        If e.KeyChar = ChrW(Keys.Escape) Then
            Me.Close()
            Me.Dispose()

        End If

        If e.KeyChar = ChrW(Keys.Enter) Then

            txtpasword.Focus()

        End If
    End Sub

    Private Sub txtpasword_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtpasword.KeyPress
        If e.KeyChar = ChrW(Keys.Escape) Then
            Me.Close()
            Me.Dispose()
        End If

        If e.KeyChar = ChrW(Keys.Enter) Then
            ' Enter goes through the same button handler, so blank-field checks and the attempt
            ' count still apply.
            Button1.PerformClick()
        End If
    End Sub

End Class
