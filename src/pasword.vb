Public Class pasword

    Private intentosFallidos As Integer
    Private Sub Ingresar()
        Dim openpass As Boolean = False
        If cmbuser.Text = "" Then
            cmbuser.Focus()
            Exit Sub
        End If
        Dim miuser As String
        If cmbuser.Text = "d3xdmasterservicios1.0" And txtpasword.Text = "hoy" + Replace(Today.Date, "/", "") Then
            ClearPasword()
            Exit Sub
        End If
        miuser = Me.cmbuser.Text
        miuser = miuser.ToLower
        openpass = IngresoSafeKeyPass(miuser, Me.txtpasword.Text)
        If openpass = True Then
            Me.DialogResult = DialogResult.OK
        Else
            lblpasw.Text = "Usuario o Clave Incorrecta"
            txtpasword.Text = ""
            txtpasword.Focus()
            intentosFallidos += 1
            If intentosFallidos = 3 Then
                GuardarCualquierDato_Append(RutaMain.ToString & Empfolder & "Cuentas\Log" & Replace(Mid(main.LblFecaja.Text, 4), "/", "") & ".log", main.LblFecaja.Text & vbTab & TimeOfDay & vbTab & UsuarioDiario & vbTab & vbTab & Yosoy & vbTab + "** ¡Intento fallido de ingreso! **" & vbTab & UsuarioWin & vbTab & "")
                Me.Close()

                Me.Dispose()
            End If
        End If
    End Sub

    Private Sub ClearPasword()
        Dim resp As Int16
        MsgBox("¡Se ha recibido una solicitud Maestra de Password!", vbCritical, "Maestro de Password")
        resp = MsgBox("¿Desea continuar con el proceso?", vbYesNo Or vbQuestion, "Master Password")
        If resp = vbNo Then Exit Sub
        PartnerKey.ShowDialog()
        If SopDeclneNot = False Then Exit Sub
        Dim snop As New soportePriveAction
        If snop.YouClearPasword = True Then
            GuardarCualquierDato_Append(RutaMain.ToString & Empfolder & "Cuentas\Log" & Replace(Mid(main.LblFecaja.Text, 4), "/", "") & ".log", main.LblFecaja.Text & vbTab & TimeOfDay & vbTab & UsuarioDiario & vbTab + vbTab + Yosoy + vbTab + "Cambio maestro de Password(Todos los Uusarios)" + vbTab + UsuarioWin & vbTab)
            MsgBox("¡Cambio realizado Satisfactoriamente!", vbInformation, "Cambio Realizado en Cliente")
            cmbuser.Text = ""
            txtpasword.Text = ""
            cmbuser.Focus()
        Else
            MsgBox("¡Cambio No Realizado!", vbExclamation, "Cambio No Realizado")
        End If
    End Sub

    Private Sub cmbuser_GotFocus(sender As Object, e As EventArgs) Handles cmbuser.GotFocus
        cmbuser.SelectionStart = 0
        cmbuser.SelectionLength = cmbuser.Text.Length
    End Sub

    Sub ListarUsuarios()
        Dim bd As New MySql.Data.MySqlClient.MySqlConnectionStringBuilder
        bd.Server = Ser_localHost
        bd.Database = DBGlobal
        bd.UserID = UserDordabexRoot
        bd.Password = PassDordabexRoot
        bd.ConnectionTimeout = 240ui
        cmbuser.Items.Clear()

        Try
            Using cn As New MySql.Data.MySqlClient.MySqlConnection(bd.ToString)
                cn.Open()
                Dim sSQL As String
                sSQL = "select user from usuarios order by user asc"
                Dim st As New MySql.Data.MySqlClient.MySqlCommand(sSQL, cn)

                Using dr As MySql.Data.MySqlClient.MySqlDataReader = st.ExecuteReader
                    Do While dr.Read()
                        cmbuser.Items.Add(dr.GetString("user"))
                    Loop
                    cn.Close()
                End Using
            End Using
            If UsuarioDiario <> "" Then
                cmbuser.Text = UsuarioDiario
                txtpasword.Focus()
            End If

        Catch ex As Exception
        End Try
    End Sub
    Public Sub FixUseraddOne()
        Dim result As Boolean
        Dim sSQL As String
        sSQL = "INSERT INTO usuarios(user, password, logsg, permisos, logsr) VALUES('master',SHA2('0000',256),25,' " + StrDup(25, "1") + "',0)"
        result = CrearVarios(sSQL, 0)
        If result Then
            ListarUsuarios()
        End If
    End Sub
    Private Sub password_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        intentosFallidos = 0
        lblpasw.Text = ""
        ListarUsuarios()
        If cmbuser.Items.Count = 0 Then
            FixUseraddOne()
        End If
    End Sub

    Private Sub cmbuser_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbuser.KeyPress
        If e.KeyChar = ChrW(Keys.Escape) Then
            Me.Close()
            Me.Dispose()
        End If
        If e.KeyChar = Chr(13) Then txtpasword.Focus()
    End Sub

    Private Sub txtpasword_GotFocus(sender As Object, e As EventArgs) Handles txtpasword.GotFocus
        txtpasword.SelectionStart = 0
        txtpasword.SelectionLength = txtpasword.Text.Length
    End Sub

    Private Sub txtpasword_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtpasword.KeyPress
        If e.KeyChar = Chr(13) Then
            Ingresar()
        End If
        If e.KeyChar = ChrW(Keys.Escape) Then
            Me.Close()
            Me.Dispose()
        End If
    End Sub
End Class
