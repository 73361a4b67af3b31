' Loads, unlocks and saves the setup form's company and mail settings. Mi_carga fills the company
' boxes from the first row of MyData, or puts in defaults. DesbloquearAqui then enables them for
' editing. The TextChanged handlers keep the sequence boxes numeric and raise secuenciasCambiadas.
' A 25-line template is written by CONF_Plant_S and read back by CO1_Plant_O. The mail links build
' one pipe-delimited string for Correo, and AbrirCF_CorreoLocal splits that same layout back into
' the boxes.
Imports System.Text

Partial Public Class setup
    Inherits System.Windows.Forms.Form

#Region "MODULO DE EMPRESA"

    ''' <summary>
    ''' Reads only row 0 of MyData. Any exception, such as a missing column, is swallowed. That
    ''' leaves the boxes filled up to the failing line and the rest unchanged.
    ''' </summary>
    Private Sub Mi_carga(ByVal okfind As Boolean)
        Try
            If okfind = True Then
                lblbasever.Text = MyData.Rows(0).Item("hdbmysqlversion").ToString
                txtnameenpresa.Text = MyData.Rows(0).Item("hempresaf").ToString
                ' A stored registration starting with "%" is treated as encoded. The "%" is
                ' removed and the rest is decoded, so "%abc" is decoded as "abc". Any other value
                ' is shown as stored.
                If Microsoft.VisualBasic.Left(MyData.Rows(0).Item("hregistro").ToString, 1) = "%" Then
                    Dim encrr As New Correo
                    txtrifempresa.Text = encrr.DesEncriptarCadena(MyData.Rows(0).Item("hregistro").ToString.Remove(0, 1))
                Else
                    txtrifempresa.Text = MyData.Rows(0).Item("hregistro").ToString
                End If

                txtdireccione.Text = MyData.Rows(0).Item("hdireccion").ToString
                txttelefonoe.Text = MyData.Rows(0).Item("htelefono").ToString
                txtmensaje1.Text = MyData.Rows(0).Item("hmensaje1").ToString
                txtotrose.Text = MyData.Rows(0).Item("hotros").ToString
                pboxlogo.Tag = MyData.Rows(0).Item("himageruta").ToString
                ' Val turns an empty or non-numeric value into 0, and Get_ModeWork then maps 0 to
                ' the service-shop mode text.
                lblmode.Text = Val(MyData.Rows(0).Item("hinv1").ToString)
                cmbmodalidad.Text = Get_ModeWork(Val(lblmode.Text))

                ' CheckState takes the stored number (0, 1 or 2); an empty or null value reads as 0.
                chkexigevende.CheckState = Val(MyData.Rows(0).Item("hvende").ToString)
                chkimprimealfinal.CheckState = Val(MyData.Rows(0).Item("himprire").ToString)
                chkempty1.CheckState = Val(MyData.Rows(0).Item("hvacio1").ToString)
                chkvalidar1.CheckState = Val(MyData.Rows(0).Item("hinv2").ToString)
                cmbrif.Text = MyData.Rows(0).Item("hidpais").ToString
                cmbmoneda.Text = MyData.Rows(0).Item("hfmone1").ToString
                lblidcountry.Text = Val(MyData.Rows(0).Item("hcountry").ToString)
                cmbmonedasimbolo.Text = MyData.Rows(0).Item("hmonsim").ToString
                chkserial.CheckState = Val(MyData.Rows(0).Item("hserial").ToString)
                txtfrom.Text = MyData.Rows(0).Item("hcorreo").ToString
                txtrecip.Text = MyData.Rows(0).Item("hcorreo1").ToString
                txtprefijo.Text = MyData.Rows(0).Item("hprefijo").ToString
                txtseriea.Text = MyData.Rows(0).Item("hsecuencia").ToString
                chkorden1.CheckState = Val(MyData.Rows(0).Item("hyesido").ToString)
                ' For a stored hsecuencia1 of "57", the box and its Tag both become 57 and the
                ' label reads "Ultimo Numero (57)". The Tag keeps the loaded value after the box
                ' is edited.
                tx1.Text = Val(MyData.Rows(0).Item("hsecuencia1").ToString)
                tx1.Tag = Val(tx1.Text)
                Label21.Text = "Ultimo Numero (" & Val(tx1.Text) & ")"
                tx2.Text = Val(MyData.Rows(0).Item("hsecuencia2").ToString)
                tx3.Text = Val(MyData.Rows(0).Item("hsecuencia3").ToString)
                ' Combined display of prefix and series: prefix "A-" with series "15" shows
                ' "A-15".
                txtall.Text = txtprefijo.Text & txtseriea.Text
            Else
                lblbasever.Text = ""
                txtnameenpresa.Text = ""
                txtrifempresa.Text = ""
                txtdireccione.Text = ""
                txttelefonoe.Text = ""
                txtotrose.Text = ""
                txtmensaje1.Text = ""
                pboxlogo.Tag = ""
                lblmode.Text = 0
                cmbmodalidad.Text = Get_ModeWork(0)
                chkexigevende.CheckState = CheckState.Unchecked
                chkimprimealfinal.CheckState = CheckState.Unchecked
                chkempty1.CheckState = CheckState.Unchecked
                chkvalidar1.CheckState = CheckState.Unchecked
                chkpreciossiniva.CheckState = CheckState.Unchecked
                cmbrif.Text = "RIF"
                cmbmoneda.Text = "Bs."
                cmbcountry.Text = "REPUBLICA BOLIVARIANA DE VENEZUELA"
                lblidcountry.Text = MyCodeCountry
                cmbmonedasimbolo.Text = "VEB"
                chkserial.CheckState = CheckState.Unchecked
                chkorden1.CheckState = CheckState.Unchecked
                txtfrom.Text = ""
                txtrecip.Text = ""
                txtprefijo.Text = ""
                txtseriea.Text = 0
                tx1.Text = 0
                Label21.Text = "Sin Numero Usado"
                tx1.Tag = 0
                tx2.Text = 0
                tx3.Text = 0
                txtall.Text = 0
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only 0 gives the service-shop text. Every other value, negative ones included, gives the
    ''' job-control text.
    ''' </summary>
    Private Function Get_ModeWork(ByVal modo As Integer) As String
        If modo = 0 Then
            Return "Modo Taller de Servicio"
        Else
            Return "Modo Control de Trabajos"
        End If
    End Function

    ''Para modificar en empresa 
    Private Sub DesbloquearAqui()
        txtnameenpresa.ReadOnly = False
        txtrifempresa.ReadOnly = False
        txtdireccione.ReadOnly = False
        txttelefonoe.ReadOnly = False
        txtotrose.ReadOnly = False
        txtmensaje1.ReadOnly = False

        txtlinea1.Enabled = True
        txtlinea2.Enabled = True
        txtlinea3.Enabled = True
        txtlinea4.Enabled = True
        txtlinea5.Enabled = True
        txtlinea6.Enabled = True
        txtlinea7.Enabled = True

        cmbmodalidad.Enabled = True
        chkvalidar1.Enabled = True
        chkexigevende.Enabled = True
        chkimprimealfinal.Enabled = True
        chkempty1.Enabled = True
        pboxlogo.Enabled = True
        btnplan.Enabled = True
        tb1.Enabled = True
        cmbrif.Enabled = True
        G7.Enabled = True
        g8.Enabled = True
        chkpreciossiniva.Enabled = True
        chkserial.Enabled = True
        ' These two are enabled here but then set again just below from chkserial, so their final
        ' state always follows the serial check box.
        txtprefijo.Enabled = True
        txtseriea.Enabled = True
        ' The last-number box can be edited only while chkorden1 is checked.
        If chkorden1.CheckState = CheckState.Checked Then
            tx1.Enabled = True
        Else
            tx1.Enabled = False
        End If
        If chkserial.CheckState = CheckState.Checked Then
            txtprefijo.Enabled = True
            txtseriea.Enabled = True
        Else
            txtprefijo.Enabled = False
            txtseriea.Enabled = False
        End If

        tx2.Enabled = True
        tx3.Enabled = True
        chkorden1.Enabled = True

        cmbrif.Enabled = True
        cmbcountry.Enabled = True
        cmbmonedasimbolo.Enabled = True
        cmbmoneda.Enabled = True
        ' Loading the form sets Text on tx1, tx2, tx3, txtseriea and txtprefijo. That fires the
        ' TextChanged handlers, which set secuenciasCambiadas True, so unlocking clears the flag. Only later
        ' edits mark the form changed.
        secuenciasCambiadas = False
    End Sub

#End Region


    ''' <summary>
    ''' Overwrites _1osplant.mdb in the company's Engines folder with exactly 25 lines, one per box
    ''' t1 to t25, in that order. Each line is one marker character followed by the encrypted box
    ''' text. Returns False if opening or writing fails. Uses file number 1, so no other file may be
    ''' open under that number at the same time.
    ''' </summary>
    Private Function CONF_Plant_S() As Boolean
        Dim RutaGisin As String = RutaMain.ToString & Empfolder & "Engines\" & "_1osplant.mdb"
        Try
            ' OpenMode.Output truncates any existing file, so an earlier template is lost even if
            ' a later write fails.
            FileOpen(1, RutaGisin, OpenMode.Output)
            Dim Enclabe As New mantenido
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t1.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t2.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t3.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t4.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t5.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t6.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t7.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t8.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t9.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t10.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t11.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t12.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t13.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t14.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t15.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t16.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t17.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t18.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t19.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t20.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t21.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t22.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t23.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t24.Text))
            PrintLine(1, "Ü" & Enclabe.EncriptarCadena(t25.Text))
            FileClose(1)
            Return True
        Catch ex As Exception
            FileClose(1)
            Return False
        Finally
            FileClose(1)
        End Try
    End Function

    ''' <summary>
    ''' Reverse of CONF_Plant_S. It reads every line, drops the first character (the marker) with
    ''' Mid(...,2), decrypts, and puts the text into t1 to t25 by position. The array holds 31
    ''' entries (0 to 30), so a file longer than that causes an index error. That error is caught,
    ''' and the file closes without any box being set.
    ''' </summary>
    Public Sub CO1_Plant_O()
        Dim RutaGisin As String = RutaMain.ToString & Empfolder & "Engines\" & "_1osplant.mdb"
        Dim extid(30) As String
        Dim i As Integer
        Try
            FileOpen(1, RutaGisin, OpenMode.Input)
            ' Lines are stored in file order, so line N goes to box tN. If the file has fewer than
            ' 25 lines, the missing slots stay Nothing.
            Do While Not EOF(1)
                extid(i) = Microsoft.VisualBasic.Mid(LineInput(1), 2)
                i = i + 1
            Loop
            Dim Desclabe As New mantenido
            t1.Text = Desclabe.DesEncriptarCadena(extid(0))
            t2.Text = Desclabe.DesEncriptarCadena(extid(1))
            t3.Text = Desclabe.DesEncriptarCadena(extid(2))
            t4.Text = Desclabe.DesEncriptarCadena(extid(3))
            t5.Text = Desclabe.DesEncriptarCadena(extid(4))
            t6.Text = Desclabe.DesEncriptarCadena(extid(5))
            t7.Text = Desclabe.DesEncriptarCadena(extid(6))
            t8.Text = Desclabe.DesEncriptarCadena(extid(7))
            t9.Text = Desclabe.DesEncriptarCadena(extid(8))
            t10.Text = Desclabe.DesEncriptarCadena(extid(9))
            t11.Text = Desclabe.DesEncriptarCadena(extid(10))
            t12.Text = Desclabe.DesEncriptarCadena(extid(11))
            t13.Text = Desclabe.DesEncriptarCadena(extid(12))
            t14.Text = Desclabe.DesEncriptarCadena(extid(13))
            t15.Text = Desclabe.DesEncriptarCadena(extid(14))
            t16.Text = Desclabe.DesEncriptarCadena(extid(15))
            t17.Text = Desclabe.DesEncriptarCadena(extid(16))
            t18.Text = Desclabe.DesEncriptarCadena(extid(17))
            t19.Text = Desclabe.DesEncriptarCadena(extid(18))
            t20.Text = Desclabe.DesEncriptarCadena(extid(19))
            t21.Text = Desclabe.DesEncriptarCadena(extid(20))
            t22.Text = Desclabe.DesEncriptarCadena(extid(21))
            t23.Text = Desclabe.DesEncriptarCadena(extid(22))
            t24.Text = Desclabe.DesEncriptarCadena(extid(23))
            t25.Text = Desclabe.DesEncriptarCadena(extid(24))
        Catch ex As Exception
            FileClose(1)
            Exit Sub
        Finally
            FileClose(1)
        End Try
    End Sub

    ''' <summary>
    ''' Splits ln1 on tabs into the seven ticket lines txtlinea1 to txtlinea7. Any fields after the
    ''' seventh are ignored.
    ''' </summary>
    Private Sub OCONdiciones()
        Dim Sct() As String
        ' An empty ln1 leaves the seven line boxes unchanged.
        If ln1.ToString.Length < 1 Then Exit Sub
        ' With fewer than seven fields, the missing index is caught and the earlier lines are
        ' already set.
        Sct = Split(ln1.ToString, vbTab)
        Try
            txtlinea1.Text = Sct(0)
            txtlinea2.Text = Sct(1)
            txtlinea3.Text = Sct(2)
            txtlinea4.Text = Sct(3)
            txtlinea5.Text = Sct(4)
            txtlinea6.Text = Sct(5)
            txtlinea7.Text = Sct(6)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The template is written only when Legaliza returns True. A failed write shows no message,
    ''' because CONF_Plant_S returns False silently.
    ''' </summary>
    Private Sub btnplan_Click(sender As Object, e As EventArgs) Handles btnplan.Click
        If Legaliza() = False Then Exit Sub

        If CONF_Plant_S() = True Then
            MsgBox("¡Plantilla almacenada satisfactoriamente!", MsgBoxStyle.Information, "Configuración de Plantilla")
        End If
    End Sub


    ''' <summary>
    ''' Validates the mail fields, then saves them through Correo.Save_Correo. The checks run in
    ''' order and stop at the first failure: recipient, port, password when a user is given, and
    ''' user when SSL is checked. On success, the boxes are reloaded from storage and the PHP
    ''' configuration is regenerated.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

        If txtrecip.Text = Nothing Then
            MsgBox("Debe incluir la dirección de correo que recibe el mensaje", MsgBoxStyle.Exclamation, "Datos incompletos")
            txtrecip.Focus()
            Exit Sub
        End If

        If txtmailport.Text = "" Then
            MsgBox("¡Debe escribir un Numero de Puerto valido!", MsgBoxStyle.Information, "Numero de puerto")
            txtmailport.Focus()
            Exit Sub
        End If

        ' VB And does not short-circuit, so both sides are always evaluated. This causes no harm
        ' here because both sides only compare text.
        If txthostuser.Text <> "" And txthostpassword.Text = "" Then
            MsgBox("¡Debe escribir una contraseña!", MsgBoxStyle.Information, "Nombre de Usuario")
            txthostpassword.Focus()
            Exit Sub
        End If

        If chkssl.CheckState = CheckState.Checked And txthostuser.Text = "" Then
            MsgBox("¡Debe escribir un nombre de usuario y contraseña!", MsgBoxStyle.Information, "Nombre de Usuario")
            txthostuser.Focus()
            Exit Sub
        End If
        ' An empty sender falls back to the host user name. Comparing a String with Nothing is
        ' also True for "".
        If txtfrom.Text = Nothing Then txtfrom.Text = txthostuser.Text

        Dim C As New Correo
        Label30.Text = ""
        Dim datosCorreo As String

        ' Field layout: 0 user, 1 SMTP host, 2 port, 3 user again, 4 password, 5 recipient, and 6
        ' to 8 the SSL state as a number. AbrirCF_CorreoLocal reads by these same positions, so no
        ' value may contain "|" or the fields shift.
        datosCorreo = txthostuser.Text & "|" & txtstmp.Text & "|" & txtmailport.Text & "|" & txthostuser.Text & "|" & txthostpassword.Text & "|" & txtrecip.Text & "|" & chkssl.CheckState & "|" & chkssl.CheckState & "|" & chkssl.CheckState

        If C.Save_Correo(datosCorreo) = True Then
            MsgBox("¡Configuración almacenada Satisfactoriamente!", MsgBoxStyle.Information, "Configuración de Correo")
            ' Reloads the boxes from what was just stored, so the form shows the saved values
            ' rather than the typed ones.
            AbrirCF_CorreoLocal()
            ' Writes the PHP settings into the company's Servicios folder, passing 1 and the HTML
            ' header built by DatosEmpresaPHP.
            C.Made_php_Conf(RutaMain.ToString & Empfolder & "Servicios\", 1, DatosEmpresaPHP())
        Else
            MsgBox("¡No se puede almacenar la configuración!", MsgBoxStyle.Exclamation, "Configuración de Correo")
        End If

    End Sub

    ''' <summary>
    ''' Builds a centered HTML block. Name and registration come from the shared NombreEmpresa and
    ''' RifEmpresa values, not from the text boxes. Message, address and phone come from the boxes
    ''' as typed.
    ''' </summary>
    Private Function DatosEmpresaPHP() As String
        ' Setting Length to 0 empties the new builder, which is already empty.
        Dim ccs As New StringBuilder : ccs.Length = 0
        ccs.Append("<p align=""center""><strong>" & NombreEmpresa.ToString & " - " & RifEmpresa.ToString & "</strong> <br>" & _
                   "<strong>" & txtmensaje1.Text & "</strong><br>" & _
             "" & txtdireccione.Text & "<br>Teléfonos: <strong>" & _
             "" & txttelefonoe.Text & "</strong></p><br>")
        Return ccs.ToString
    End Function

    ''' <summary>
    ''' Any non-numeric text, including an empty box, is replaced with 0. Typing "12a" gives "0".
    ''' The replacement fires this handler again, but "0" is numeric, so it stops there.
    ''' </summary>
    Private Sub tx3_TextChanged(sender As Object, e As EventArgs) Handles tx3.TextChanged
        If IsNumeric(tx3.Text) = False Then tx3.Text = 0
        secuenciasCambiadas = True
    End Sub

    ''' <summary>
    ''' Same numeric rule as tx3. The series box can never be left empty or non-numeric.
    ''' </summary>
    Private Sub txtseriea_TextChanged(sender As Object, e As EventArgs) Handles txtseriea.TextChanged
        If IsNumeric(txtseriea.Text) = False Then txtseriea.Text = 0
        secuenciasCambiadas = True
    End Sub

    ''' <summary>
    ''' Same numeric rule. Loading in Mi_carga also passes through here, which is why
    ''' DesbloquearAqui clears secuenciasCambiadas afterwards.
    ''' </summary>
    Private Sub tx1_TextChanged(sender As Object, e As EventArgs) Handles tx1.TextChanged
        If IsNumeric(tx1.Text) = False Then tx1.Text = 0
        secuenciasCambiadas = True
    End Sub


    ''' <summary>
    ''' Same numeric rule as the other sequence boxes.
    ''' </summary>
    Private Sub tx2_TextChanged(sender As Object, e As EventArgs) Handles tx2.TextChanged
        If IsNumeric(tx2.Text) = False Then tx2.Text = 0
        secuenciasCambiadas = True
    End Sub

    ''' <summary>
    ''' Runs the same checks and saves the same pipe-delimited string as LinkLabel2, then sends a
    ''' test message through Correo.Enviar_correo. It does not reload the boxes or write the PHP
    ''' settings. If the save fails, nothing is shown and no mail is sent.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        If txtrecip.Text = Nothing Then
            MsgBox("Debe incluir la dirección de correo que recibe el mensaje", MsgBoxStyle.Exclamation, "Datos incompletos")
            txtrecip.Focus()
            Exit Sub
        End If

        If txtmailport.Text = "" Then
            MsgBox("¡Debe escribir un Numero de Puerto valido!", MsgBoxStyle.Information, "Numero de puerto")
            txtmailport.Focus()
            Exit Sub
        End If

        If txthostuser.Text <> "" And txthostpassword.Text = "" Then
            MsgBox("¡Debe escribir una contraseña!", MsgBoxStyle.Information, "Nombre de Usuario")
            txthostpassword.Focus()
            Exit Sub
        End If

        If chkssl.CheckState = CheckState.Checked And txthostuser.Text = "" Then
            MsgBox("¡Debe escribir un nombre de usuario y contraseña!", MsgBoxStyle.Information, "Nombre de Usuario")
            txthostuser.Focus()
            Exit Sub
        End If
        If txtfrom.Text = Nothing Then txtfrom.Text = txthostuser.Text

        Dim C As New Correo

        Dim datosCorreo As String
        datosCorreo = txthostuser.Text & "|" & txtstmp.Text & "|" & txtmailport.Text & "|" & txthostuser.Text & "|" & txthostpassword.Text & "|" & txtrecip.Text & "|" & chkssl.CheckState & "|" & chkssl.CheckState & "|" & chkssl.CheckState
        If C.Save_Correo(datosCorreo) = True Then
            ' The empty first, fourth and fifth arguments are passed unchanged. The subject is
            ' fixed, and the body names the current company.
            If C.Enviar_correo("", "Verificando Estado de Configuración Gisin3", "Correo enviado para prueba de: " & NombreEmpresa.ToString, "", "") = True Then
                MsgBox("¡Correo enviado Satisfactoriamente!", MsgBoxStyle.Information, "Configuración de Correo")
            Else
                MsgBox("¡No se puede enviar el correo!", MsgBoxStyle.Exclamation, "Configuración de Correo")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the mail boxes from the string returned by Correo.Open_Correo. A Nothing or empty
    ''' result loads fixed defaults with port 25 and SSL off.
    ''' </summary>
    Private Sub AbrirCF_CorreoLocal()
        Dim Scmm As String
        Dim Y As New Correo
        Scmm = Y.Open_Correo

        Try
            If Scmm = Nothing Then
                txtfrom.Text = "miprograma@dordabex.com"
                txtstmp.Text = "mail.cantv.net"
                txtmailport.Text = 25
                txthostuser.Text = ""
                txthostpassword.Text = ""
                txtrecip.Text = ""
                chkssl.CheckState = CheckState.Unchecked
            Else
                Dim extm() As String
                ' If there are fewer than seven fields, the empty Catch leaves the later boxes with
                ' their previous values.
                extm = Split(Scmm, "|")
                ' The sender is taken from field 3, the second copy of the user name, matching the
                ' layout saved by the link handlers. Field 0 and fields 7 to 8 are not read.
                txtfrom.Text = extm(3)
                txtstmp.Text = extm(1)
                txtmailport.Text = extm(2)
                txthostuser.Text = extm(3)
                txthostpassword.Text = extm(4)
                txtrecip.Text = extm(5)

                ' Val turns the stored number into a CheckState. A missing or non-numeric field
                ' reads as 0, which is Unchecked.
                chkssl.CheckState = Val(extm(6))

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike the numeric sequence boxes, the prefix accepts any text. It only marks the sequences
    ''' as changed.
    ''' </summary>
    Private Sub txtprefijo_TextChanged(sender As Object, e As EventArgs) Handles txtprefijo.TextChanged
        secuenciasCambiadas = True
    End Sub

End Class
