Public Class ConfRut
    Private datos As New Dictionary(Of String, String)

    Private Sub ConfRut_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Shows the values of the current file; with no file, the defaults.
        Dim rutapath As String = RutaLocal.ToString & Tnfileinfo
        If My.Computer.FileSystem.FileExists(rutapath) Then
            Dim buffer As String
            Try
                FileOpen(1, rutapath, OpenMode.Input)
                Do While Not EOF(1)
                    buffer = Trim(LineInput(1))
                    If Strings.Left(buffer, 2) <> "//" And InStr(buffer, "=") > 2 Then
                        datos(Mid(buffer, 2, InStr(buffer, "=") - 2)) = Mid(buffer, InStr(buffer, "=") + 1)
                    End If
                Loop
                FileClose(1)
            Catch ex As Exception
                FileClose(1)
            End Try
        End If
        Dim menT As New Correo
        txtnombre.Text = Dato("NAME", Tidentifica)
        txtservidor.Text = Dato("SERVER", Ser_localHost)
        txtbase.Text = Dato("DBASE", TnDaBas)
        txtnumero.Text = Dato("PATH4", "1")
        txtusuario.Text = menT.DesEncriptarCadena(Dato("UDBMN", ""))
        txtclave.Text = menT.DesEncriptarCadena(Dato("PSDBM", ""))
        txtruta.Text = Dato("PATH1", RutaLocal.ToString)
        txtcarpeta.Text = Dato("PATH5", "1")
        txtrespaldo.Text = Dato("PATH2", RutaLocal.ToString & "Respaldos\")
        txtmysql.Text = Dato("PATH3", RutaMysqlS.ToString)
        txtnube.Text = Dato("PATH6", "")
        chkremoto.Checked = (Val(Dato("TYPE", "1")) = 2)
        chkinstancias.Checked = (Val(Dato("TASK", "0")) > 0)
    End Sub

    Private Function Dato(ByVal clave As String, ByVal pordefecto As String) As String
        If datos.ContainsKey(clave) Then Return datos(clave)
        Return pordefecto
    End Function

    ''' <summary>
    ''' Writes Center\efLoad.ini in the field order that LeerInicio reads by position.
    ''' </summary>
    Friend Function GuardarRutas() As Boolean
        Dim menT As New Correo
        Dim tipo As Integer = 1
        If chkremoto.Checked Then tipo = 2
        Try
            My.Computer.FileSystem.CreateDirectory(RutaLocal.ToString & "Center")
            FileOpen(1, RutaLocal.ToString & Tnfileinfo, OpenMode.Output)
            PrintLine(1, "// " & SoftName)
            PrintLine(1, "Ü[EMP]")
            PrintLine(1, "ÜNAME=" & Trim(txtnombre.Text))
            PrintLine(1, "ÜTYPE=" & tipo)
            PrintLine(1, "ÜSERVER=" & Trim(txtservidor.Text))
            PrintLine(1, "ÜDBASE=" & Trim(txtbase.Text))
            PrintLine(1, "ÜPASSDB=" & menT.EncriptarCadena(txtclave.Text))
            PrintLine(1, "ÜPATH1=" & Trim(txtruta.Text))
            PrintLine(1, "ÜPATH2=" & Trim(txtrespaldo.Text))
            PrintLine(1, "ÜPATH3=" & Trim(txtmysql.Text))
            PrintLine(1, "ÜPREF=1")
            PrintLine(1, "ÜPATH4=" & Trim(txtnumero.Text))
            PrintLine(1, "ÜPATH5=" & Trim(txtcarpeta.Text))
            PrintLine(1, "ÜPATH6=" & Trim(txtnube.Text))
            PrintLine(1, "ÜTASK=" & If(chkinstancias.Checked, 1, 0))
            PrintLine(1, "ÜUDBMN=" & menT.EncriptarCadena(Trim(txtusuario.Text)))
            PrintLine(1, "ÜPSDBM=" & menT.EncriptarCadena(txtclave.Text))
            PrintLine(1, "ÜPDFRE=")
            PrintLine(1, "[/EMP]")
            FileClose(1)
            Return True
        Catch ex As Exception
            FileClose(1)
            Errores_locales("GuardarRutas", ex.Message, RutaLocal.ToString & Tnfileinfo)
            Return False
        End Try
    End Function

    Private Sub btnguardar_Click(sender As Object, e As EventArgs) Handles btnguardar.Click
        If Trim(txtservidor.Text) = "" Or Trim(txtbase.Text) = "" Then
            MsgBox("¡Indique el servidor y la base de datos!", vbExclamation, "Datos del servidor")
            Exit Sub
        End If
        If GuardarRutas() = False Then
            MsgBox("¡No se pudo guardar la configuración!", vbExclamation, "Datos del servidor")
            Exit Sub
        End If
        LeerInicio()
        Try
            MakeFoldersVersion(RutaMain.ToString & TnFold & Trim(txtcarpeta.Text))
        Catch ex As Exception
            MsgBox("¡No se pudieron crear las carpetas de datos!" & vbNewLine & ex.Message, vbExclamation, "Datos del servidor")
        End Try
        ' At start-up the program goes on loading by itself; from the menu the company is reloaded.
        If btnexit.Text <> "Salir" Then ReinicioEmpresa()
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnexit_Click(sender As Object, e As EventArgs) Handles btnexit.Click
        Me.Close()
    End Sub

    Private Sub ConfRut_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Without a settings file the program has no server and cannot go on.
        If btnexit.Text = "Salir" And Not My.Computer.FileSystem.FileExists(RutaLocal.ToString & Tnfileinfo) Then End
        Me.Dispose()
    End Sub
End Class
