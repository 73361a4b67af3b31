Imports MySql.Data.MySqlClient

Public Class ordenes
    ''' <summary>
    ''' NuevaOrden leaves lblestatus empty and FindLocalOrden always fills it, so an empty status
    ''' means a new order (open for input) and any other value an existing one (view only).
    ''' </summary>
    Private Sub ordenes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Orden_iload()
        ' Template lines left empty in setup hide their box, and for 21-25 their comment too.
        For i As Integer = 1 To 25
            Dim chk As CheckBox = t2.Controls("CheckBox" & i)
            chk.Visible = chk.Text <> ""
            If i > 20 Then t2.Controls("TextBox" & i - 20).Visible = chk.Visible
        Next
        If ModoTrabajo = 1 Then
            Label8.Text = "Trabajo"
            Label11.Text = "Descripción de Trabajo"
            Label14.Text = "Servicios Ofrecidos"
        End If
        If lblestatus.Text = "" Then
            lblestatus.Text = "Abierta"
            lblpago.Text = "Sin Pagar"
        Else
            ModoVista()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub ordenes_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The default instance is dropped, so the next order starts from the designer state.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' A saved order: reception data locked. A closed order cannot be served, edited or
    ''' delivered again.
    ''' </summary>
    Private Sub ModoVista()
        t2.Enabled = False
        TextBox6.ReadOnly = True
        Button5.Enabled = False
        Button6.Enabled = True
        btnmail.Enabled = True
        Button7.Enabled = Not chkclosed.Checked
        Button8.Enabled = Not chkclosed.Checked
        btnfin.Enabled = Not chkclosed.Checked
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If Trim(TextBox6.Text) = "" Then
            MsgBox("¡Falta la falla presentada!", MsgBoxStyle.Exclamation, "Datos Incompletos")
            TextBox6.Focus()
            Exit Sub
        End If
        If GuardarOrden() = False Then Exit Sub
        If LoteOrden.Length > 0 Then
            ' Lot orders are printed together from the customer's lot list.
            Me.Close()
        Else
            ModoVista()
            Button6.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Inserts the new order, marks its equipment 'ORDEN ABIERTA' and refreshes the equipment
    ''' screen; in lot mode it also appends the order to the lot file.
    ''' </summary>
    Friend Function GuardarOrden() As Boolean
        If YesIUse = 1 And lblorden.Text = "Usar Numero Secuencial" Then
            Dim numero As Integer = AumentarNumbers("b"c)
            If numero = 0 Then Return False
            lblorden.Text = numero
        End If
        Dim campos As New List(Of String) From {"otempc", "oequipoid", "oclienteid", "ofecha"}
        Dim valores As New List(Of Object) From {lblorden.Text, Val(lbledquipo.Text), Val(lblidcliente.Text), lblfecha.Text}
        CamposOrden(campos, valores)
        If EjecutarOrden("INSERT INTO ordenes(" & String.Join(", ", campos) & ") VALUES(" & String.Join(", ", campos.Select(Function(c, i) "@p" & i)) & ");", valores) = False Then Return False
        EjecutarOrden("UPDATE equipos SET estatus='ORDEN ABIERTA' WHERE equipoid=@p0;", New List(Of Object) From {Val(lbledquipo.Text)})
        equipos.FindEquipo(lbledquipo.Text, 1)
        If LoteOrden.Length > 0 Then
            ' Fields read by the lot receipt: serial, equipment, fault, warranty, then order and date.
            GuardarXCosa_Append(RutaMain.ToString & Empfolder & "Engines\" & LoteOrden.ToString & ".sss", lblserial.Text & vbTab & lblequipop.Text & vbTab & Replace(TextBox6.Text, vbCrLf, " ") & vbTab & lblgarantia.Text & vbTab & lblorden.Text & vbTab & lblfecha.Text)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Columns shared by the insert and the service update: fault, equipment state, the 25 checklist
    ''' states and the 5 comments.
    ''' </summary>
    Private Sub CamposOrden(ByVal campos As List(Of String), ByVal valores As List(Of Object))
        campos.AddRange({"ofalla", "observa"})
        valores.AddRange({TextBox6.Text, Label16.Text})
        For i As Integer = 1 To 25
            Dim chk As CheckBox = t2.Controls("CheckBox" & i)
            campos.Add("o" & i)
            valores.Add(CInt(chk.CheckState))
        Next
        For i As Integer = 1 To 5
            campos.Add("ot" & i)
            valores.Add(t2.Controls("TextBox" & i).Text)
        Next
    End Sub

    ''' <summary>
    ''' Runs one statement with its values as parameters @p0, @p1, ...
    ''' </summary>
    Private Function EjecutarOrden(ByVal sql As String, ByVal valores As List(Of Object)) As Boolean
        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = False Then Return False
        Try
            Dim cmd As New MySqlCommand(sql, CoN)
            For i As Integer = 0 To valores.Count - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Errores_locales("Ordenes", ex.Message, sql)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error en la base de datos")
            Return False
        Finally
            CN_Close(CoN)
        End Try
    End Function

    ''' <summary>
    ''' The receipt fields in the order of setup's sample receipt, for RecibO and PDFRecibo.
    ''' </summary>
    Private Function DatosRecibo() As String
        Dim piezas As New System.Text.StringBuilder
        For i As Integer = 1 To 25
            Dim chk As CheckBox = t2.Controls("CheckBox" & i)
            If chk.Checked And i > 20 Then
                piezas.Append(chk.Text & "(" & t2.Controls("TextBox" & i - 20).Text & "), ")
            ElseIf chk.Checked Then
                piezas.Append(chk.Text & ", ")
            End If
        Next
        Return lblorden.Text & vbTab & lblfecha.Text & vbTab & lblidcliente.Text & "-" & lblclienten.Text & vbTab & lbltelefono.Text & vbTab & lblequipop.Text & vbTab & lblserial.Text & vbTab & TextBox6.Text & vbTab & piezas.ToString & vbTab & ln1.ToString & vbTab & lblclientcedula.Text & vbTab & "vacio1" & vbTab & "vacio2"
    End Function

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim imp As New Impresiones
        imp.RecibO(Recibomodel.ToString, DatosRecibo(), False)
    End Sub

    Private Function RutaRTF(ByVal norden As String) As String
        Return RutaMain.ToString & Empfolder & "Serv\" & norden & ".rtf"
    End Function

    ''' <summary>
    ''' Loads the order's document; FindLocalOrden calls it while it still reads its own query, so
    ''' this touches no shared database object.
    ''' </summary>
    Friend Sub aqui_OpenaArchivoRTF(ByVal norden As String)
        If My.Computer.FileSystem.FileExists(RutaRTF(norden)) Then
            rtbinforme.LoadFile(RutaRTF(norden))
        Else
            rtbinforme.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' True opens the service fields (work done, document, state, amount) and turns Button8 into
    ''' its save button; False locks them again.
    ''' </summary>
    Private Sub AbrirServicio(ByVal abrir As Boolean)
        textbox7.ReadOnly = Not abrir
        rtbinforme.ReadOnly = Not abrir
        cmbestado.Enabled = abrir
        txttotal.Enabled = abrir
        If abrir Then
            cmbestado.Text = Label16.Text
            Decimal.TryParse(lbltotal.Text, txttotal.Value)
            Button8.Text = "Guardar Servicio"
            TabControl1.SelectedTab = TabPage2
        Else
            t2.Enabled = False
            TextBox6.ReadOnly = True
            Button8.Text = "Realizar Servicio"
        End If
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If textbox7.ReadOnly = False Then
            If GuardarServicio() Then AbrirServicio(False)
            Exit Sub
        End If
        Seguro(4, "Realizar Servicio Orden " & lblorden.Text)
        If HRespA = False Then Exit Sub
        Label7.Text = Today.Date
        Label12.Text = UsuarioDiario & ""
        AbrirServicio(True)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Seguro(6, "Editar Orden " & lblorden.Text)
        If HRespA = False Then Exit Sub
        t2.Enabled = True
        TextBox6.ReadOnly = False
        AbrirServicio(True)
    End Sub

    ''' <summary>
    ''' Writes the service (work done, date, technician, state, amount) with the fault and
    ''' checklist, then saves the order's document.
    ''' </summary>
    Private Function GuardarServicio() As Boolean
        Label16.Text = cmbestado.Text.ToUpper
        lbltotal.Text = Format(txttotal.Value, "0.00")
        Dim campos As New List(Of String) From {"orealizado", "ofechar", "otecnico", "ototal"}
        Dim valores As New List(Of Object) From {textbox7.Text, Label7.Text, Label12.Text, lbltotal.Text}
        CamposOrden(campos, valores)
        valores.Add(lblorden.Text)
        If EjecutarOrden("UPDATE ordenes SET " & String.Join(", ", campos.Select(Function(c, i) c & "=@p" & i)) & " WHERE otempc=@p" & campos.Count & ";", valores) = False Then Return False
        rtbinforme.SaveFile(RutaRTF(lblorden.Text))
        equipos.FindOrdenes(lbledquipo.Text)
        Return True
    End Function

    Private Sub btnfin_Click(sender As Object, e As EventArgs) Handles btnfin.Click
        Seguro(7, "Entregar equipo orden " & lblorden.Text)
        If HRespA = False Then Exit Sub
        entregar.Label11.Text = lblorden.Text
        entregar.ShowDialog()
        ' entregar closes this form once the order is closed; under Mono a Close made from inside
        ' that dialog does not reach this one, which is modal too.
        If chkclosed.Checked Then Me.Close()
    End Sub

    Private Sub btnmail_Click(sender As Object, e As EventArgs) Handles btnmail.Click
        If LBLCLemail.Text = "" Then
            MsgBox("¡El cliente no tiene correo electrónico!", MsgBoxStyle.Exclamation, "Correo Electrónico")
            Exit Sub
        End If
        enviarDatoaInternet(LBLCLemail.Text)
    End Sub

    ''' <summary>
    ''' Sends the order's receipt as a PDF to the given address.
    ''' </summary>
    Friend Sub enviarDatoaInternet(ByVal email As String)
        Dim archivo As String = RutaMain.ToString & Empfolder & "Serv\" & lblorden.Text & ".pdf"
        Dim pdf As New dPdf
        Dim envio As New Correo
        If pdf.PDFRecibo(archivo, DatosRecibo()) AndAlso envio.Enviar_correo(email, "Orden de Servicio N. " & lblorden.Text & " - " & NombreEmpresa.ToString, "<p>" & NombreEmpresa.ToString & "</p><p>Orden de Servicio N. " & lblorden.Text & ": " & lblequipop.Text & ", serial " & lblserial.Text & ".</p>", archivo) Then
            MsgBox("¡Orden enviada a " & email & "!", MsgBoxStyle.Information, "Correo Electrónico")
        Else
            MsgBox("¡No se pudo enviar la orden por correo!", MsgBoxStyle.Exclamation, "Correo Electrónico")
        End If
    End Sub
End Class
