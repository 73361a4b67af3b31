' Handles the setup form's toolbar and buttons: printing sample receipts and technical reports,
' choosing which numbering inputs can be edited, saving company settings, picking a logo, and
' support-only maintenance actions. Saving first checks the license unless Ltrue is set, refreshes
' the connection values, and writes one UPDATE to the fijos table through CrearVarios. Only if
' that write succeeds does it optionally write a second UPDATE for the sequence counters, then
' refresh the conditions and reload the settings with CargarSetupValues before closing. Text
' values are escaped through SqlTexto, while check states and Val results are inserted as numbers.
' The support actions depend on the shared SopDeclneNot flag, and each successful one appends a
' tab-separated line to a log file whose name is built from the cash date.
Partial Public Class setup
    Inherits Form

    ''' <summary>
    ''' Sends a sample receipt to Impresiones.RecibO using the layout chosen in cmbrecibos. The data
    ''' is twelve tab-separated fields in a fixed order, and fixed sample values fill every field
    ''' except the date, the joined t-entry list and ln1.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim strBuilder As New System.Text.StringBuilder()
        strBuilder.Length = 0
        ' Each non-empty entry from t1 through t20 is appended as "value, " and empty ones are
        ' skipped, so entries A and B give "A, B, " with the trailing separator kept.
        If t1.Text <> "" Then strBuilder.Append(t1.Text & ", ")
        If t2.Text <> "" Then strBuilder.Append(t2.Text & ", ")
        If t3.Text <> "" Then strBuilder.Append(t3.Text & ", ")
        If t4.Text <> "" Then strBuilder.Append(t4.Text & ", ")
        If t5.Text <> "" Then strBuilder.Append(t5.Text & ", ")
        If t6.Text <> "" Then strBuilder.Append(t6.Text & ", ")
        If t7.Text <> "" Then strBuilder.Append(t7.Text & ", ")
        If t8.Text <> "" Then strBuilder.Append(t8.Text & ", ")
        If t9.Text <> "" Then strBuilder.Append(t9.Text & ", ")
        If t10.Text <> "" Then strBuilder.Append(t10.Text & ", ")
        If t11.Text <> "" Then strBuilder.Append(t11.Text & ", ")
        If t12.Text <> "" Then strBuilder.Append(t12.Text & ", ")
        If t13.Text <> "" Then strBuilder.Append(t13.Text & ", ")
        If t14.Text <> "" Then strBuilder.Append(t14.Text & ", ")
        If t15.Text <> "" Then strBuilder.Append(t15.Text & ", ")
        If t16.Text <> "" Then strBuilder.Append(t16.Text & ", ")
        If t17.Text <> "" Then strBuilder.Append(t17.Text & ", ")
        If t18.Text <> "" Then strBuilder.Append(t18.Text & ", ")
        If t19.Text <> "" Then strBuilder.Append(t19.Text & ", ")
        If t20.Text <> "" Then strBuilder.Append(t20.Text & ", ")
        ' Entries t21 through t25 are written as the value followed by itself in parentheses, so X
        ' becomes "X(X), ".
        If t21.Text <> "" Then strBuilder.Append(t21.Text & "(" & t21.Text & "), ")
        If t22.Text <> "" Then strBuilder.Append(t22.Text & "(" & t22.Text & "), ")
        If t23.Text <> "" Then strBuilder.Append(t23.Text & "(" & t23.Text & "), ")
        If t24.Text <> "" Then strBuilder.Append(t24.Text & "(" & t24.Text & "), ")
        If t25.Text <> "" Then strBuilder.Append(t25.Text & "(" & t25.Text & "), ")
        Dim imps As New Impresiones
        ' RecibO reads the fields by position: the joined list is the eighth field and
        ' ln1.ToString is the ninth. The date field is Date.Today converted to text in the current
        ' culture and then trimmed.
        imps.RecibO(Me.cmbrecibos.Text, "123456789" & vbTab &
Trim(Date.Today.Date) & vbTab &
"1-AQUI NOMBRE DEL CLIENTE" & vbTab &
"0051-154545" & vbTab &
"CAMIONETA" & vbTab &
"12454545545" & vbTab &
"OCURRE UN RUIDO AL ENCENDER" & vbTab &
strBuilder.ToString() & vbTab &
ln1.ToString & vbTab &
"e-12.345.678" & vbTab &
"vacio1" & vbTab &
"vacio2", False)
    End Sub
    ''' <summary>
    ''' Builds exactly the same receipt string as Button1_Click, with the same False flag. Any
    ''' change to the field layout has to be made in both handlers so they stay alike.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim strBuilder As New System.Text.StringBuilder()
        strBuilder.Length = 0
        If t1.Text <> "" Then strBuilder.Append(t1.Text & ", ")
        If t2.Text <> "" Then strBuilder.Append(t2.Text & ", ")
        If t3.Text <> "" Then strBuilder.Append(t3.Text & ", ")
        If t4.Text <> "" Then strBuilder.Append(t4.Text & ", ")
        If t5.Text <> "" Then strBuilder.Append(t5.Text & ", ")
        If t6.Text <> "" Then strBuilder.Append(t6.Text & ", ")
        If t7.Text <> "" Then strBuilder.Append(t7.Text & ", ")
        If t8.Text <> "" Then strBuilder.Append(t8.Text & ", ")
        If t9.Text <> "" Then strBuilder.Append(t9.Text & ", ")
        If t10.Text <> "" Then strBuilder.Append(t10.Text & ", ")
        If t11.Text <> "" Then strBuilder.Append(t11.Text & ", ")
        If t12.Text <> "" Then strBuilder.Append(t12.Text & ", ")
        If t13.Text <> "" Then strBuilder.Append(t13.Text & ", ")
        If t14.Text <> "" Then strBuilder.Append(t14.Text & ", ")
        If t15.Text <> "" Then strBuilder.Append(t15.Text & ", ")
        If t16.Text <> "" Then strBuilder.Append(t16.Text & ", ")
        If t17.Text <> "" Then strBuilder.Append(t17.Text & ", ")
        If t18.Text <> "" Then strBuilder.Append(t18.Text & ", ")
        If t19.Text <> "" Then strBuilder.Append(t19.Text & ", ")
        If t20.Text <> "" Then strBuilder.Append(t20.Text & ", ")
        If t21.Text <> "" Then strBuilder.Append(t21.Text & "(" & t21.Text & "), ")
        If t22.Text <> "" Then strBuilder.Append(t22.Text & "(" & t22.Text & "), ")
        If t23.Text <> "" Then strBuilder.Append(t23.Text & "(" & t23.Text & "), ")
        If t24.Text <> "" Then strBuilder.Append(t24.Text & "(" & t24.Text & "), ")
        If t25.Text <> "" Then strBuilder.Append(t25.Text & "(" & t25.Text & "), ")
        Dim imps As New Impresiones
        imps.RecibO(Me.cmbrecibos.Text, "123456789" & vbTab &
Trim(Date.Today.Date) & vbTab &
"1-AQUI NOMBRE DEL CLIENTE" & vbTab &
"0051-154545" & vbTab &
"CAMIONETA" & vbTab &
"12454545545" & vbTab &
"OCURRE UN RUIDO AL ENCENDER" & vbTab &
strBuilder.ToString() & vbTab &
ln1.ToString & vbTab &
"e-12.345.678" & vbTab &
"vacio1" & vbTab &
"vacio2", False)
    End Sub
    ''' <summary>
    ''' Sends a sample technical report to Informetecnico using the layout chosen in cmbinforme.
    ''' There are ten tab-separated fields: the first three are each today's date as trimmed text,
    ''' and the rest are fixed sample values.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim imps As New Impresiones
        imps.Informetecnico(Me.cmbinforme.Text, Trim(Date.Today.Date) & vbTab &
        Trim(Date.Today.Date) & vbTab &
        Trim(Date.Today.Date) & vbTab &
        "** SIN gARANTIA (Prueba)**" & vbTab &
        "Camioneta - Toyota - Rav4" & vbTab &
        "123456" & vbTab &
        "1-** AQUI EL CLIENTE (PRUEBA)" & vbTab &
        "RUIDO AL ENCENDER" & vbTab &
        "** CAMBIO DE ARANQUE (PRUEBA)" & vbTab &
        "**JUANITO EL TECNICO (PRUEBA)", False)
    End Sub
    ''' <summary>
    ''' Sends the same data as Button3_Click but passes True as the last argument, so the two
    ''' handlers differ only in that flag.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim imps As New Impresiones
        imps.Informetecnico(Me.cmbinforme.Text, Trim(Date.Today.Date) & vbTab &
        Trim(Date.Today.Date) & vbTab &
        Trim(Date.Today.Date) & vbTab &
        "** SIN gARANTIA (Prueba)**" & vbTab &
        "Camioneta - Toyota - Rav4" & vbTab &
        "123456" & vbTab &
        "1-** AQUI EL CLIENTE (PRUEBA)" & vbTab &
        "RUIDO AL ENCENDER" & vbTab &
        "** CAMBIO DE ARANQUE (PRUEBA)" & vbTab &
        "**JUANITO EL TECNICO (PRUEBA)", True)
    End Sub

    ''' <summary>
    ''' When checked, order numbers are sequential and tx1 can be edited to hold the starting value.
    ''' When unchecked, tx1 is disabled. tlsave_Click saves this state as hyesido and, only while it
    ''' is checked, refuses a tx1 value below the one in tx1.Tag.
    ''' </summary>
    Private Sub chkorden1_CheckedChanged(sender As Object, e As EventArgs) Handles chkorden1.CheckedChanged
        If Me.chkorden1.CheckState = CheckState.Checked Then
            Me.Label20.Text = "Numero de Orden Secuencial (1~XXXX)"
            Me.tx1.Enabled = True
        Else
            Me.Label20.Text = "Numero de Orden Integrado (IDDDMMYYYHHSSID)"
            Me.tx1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The prefix and series boxes can be edited only while chkserial is checked. tlsave_Click
    ''' still writes their text when the sequences change, whatever the check state, and stores the
    ''' state itself in hserial.
    ''' </summary>
    Private Sub chkserial_CheckedChanged(sender As Object, e As EventArgs) Handles chkserial.CheckedChanged
        If Me.chkserial.CheckState = CheckState.Checked Then
            Me.txtprefijo.Enabled = True
            Me.txtseriea.Enabled = True
        Else
            Me.txtprefijo.Enabled = False
            Me.txtseriea.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' PartnerKey is shown modally, so execution continues only after it closes. The partners panel
    ''' is unlocked and tab index 9 is selected only if SopDeclneNot is True at that point.
    ''' SelectTab throws if TabMain has fewer than ten tabs.
    ''' </summary>
    Private Sub TlSoporte_Click(sender As Object, e As EventArgs) Handles TlSoporte.Click
        PartnerKey.ShowDialog()
        If SopDeclneNot Then
            PnlPartners.Enabled = True
            Me.PnlPartners.Visible = True
            TabMain.SelectTab(9)
        End If

    End Sub
    Private Sub tlsave_Click(sender As Object, e As EventArgs) Handles tlsave.Click

        ' The license is checked only when Ltrue is False. A failed check stops the save only when
        ' LdemoX is 0; in that case the company name box is replaced with a demo name and the
        ' handler exits before anything is written. With any other LdemoX value, saving goes on.
        If Not Ltrue Then
            Dim cLicence As New ParamOnlyDordaBex
            If Not cLicence.YesIniciarParamDataD3All(Me.txtrifempresa.Text, True) Then
                If LdemoX = 0 Then
                    Me.txtnameenpresa.Text = "Demo Sistemas DordaBex"
                    MsgBox("¡El Licenciamiento No está activado para esta Empresa!", vbExclamation, "Datos de Empresa no registrados")
                    Exit Sub
                End If
            End If
        End If
        'actualización de variables de conexión porsi se utiliza una nueva
        CONF_LOCAL_closed()

        Dim corre As New Correo
        Dim sqlFijos As String

        ' The statement has no WHERE clause, so it updates every row in fijos. Single quotes are
        ' stripped from the name, registration and address before escaping, and hregistro stores a
        ' percent sign followed by the output of Correo.EncriptarCadena. Each check state is
        ' concatenated as its integer value (0, 1 or 2); it is quoted for hvende, himprire,
        ' hvacio1 and hserial, and left bare for hinv2 and hyesido.
        sqlFijos = "UPDATE fijos SET " &
                    "hempresaf='" & SqlTexto(Replace(Me.txtnameenpresa.Text.ToUpper(), "'", "")) & "'," &
                    "hregistro ='%" & SqlTexto(corre.EncriptarCadena(Replace(Me.txtrifempresa.Text.ToUpper(), "'", ""))) & "'," &
                    "hdireccion ='" & SqlTexto(Replace(Me.txtdireccione.Text, "'", "")) & "'," &
                    "htelefono ='" & SqlTexto(Me.txttelefonoe.Text) & "'," &
                    "hotros ='" & SqlTexto(Me.txtotrose.Text) & "'," &
                    "hmensaje1 ='" & SqlTexto(Me.txtmensaje1.Text) & "'," &
                    "hvende ='" & Me.chkexigevende.CheckState & "'," &
                    "himprire ='" & Me.chkimprimealfinal.CheckState & "'," &
                    "hvacio1 ='" & Me.chkempty1.CheckState & "'," &
                    "himageruta ='" & SqlTexto(Convert.ToString(Me.pboxlogo.Tag)) & "'," &
                    "hcorreo ='" & SqlTexto(Me.txtfrom.Text) & "'," &
                    "hinv1 =" & Val(Me.lblmode.Text) & "," &
                    "hinv2 =" & Me.chkvalidar1.CheckState & "," &
                    "hinv3 =0, " &
                    "hyesido =" & Me.chkorden1.CheckState & "," &
                    "hidpais ='" & SqlTexto(Me.cmbrif.Text) & "' , " &
                    "hcountry =" & Val(Me.lblidcountry.Text) & ","
        ' Completes the same statement; hserial is the last column and is followed by the closing
        ' semicolon.
        sqlFijos = sqlFijos & "hfmone1 ='" & SqlTexto(Me.cmbmoneda.Text) & "' , " &
                    "hmonsim ='" & SqlTexto(Me.cmbmonedasimbolo.Text) & "'," &
                    "hcorreo1 = '" & SqlTexto(Me.txtrecip.Text) & "'," &
                    "hserial ='" & Me.chkserial.CheckState & "' ;"


        ' Everything after this depends on CrearVarios returning True. On False only the failure
        ' message is shown, the form stays open, and the sequences, conditions and settings reload
        ' are all skipped.
        If CrearVarios(sqlFijos, 0) Then

            If secuenciasCambiadas Then
                ' Refuses to lower the sequential start. For example, with tx1.Tag holding 150 and
                ' 120 typed, Val gives 120 < 150 and the handler exits. The main UPDATE has
                ' already been written by then, so only the counters, conditions and reload are
                ' skipped. Val turns non-numeric text into 0.
                If Me.chkorden1.CheckState = CheckState.Checked And Val(Me.tx1.Text) < Val(Me.tx1.Tag) Then
                    MsgBox("¡No puede Utilizar un Numero de Secuencia de Ordenes Inferior al que utilizó Anteriormente, esto generará errores al crear las Ordenes!", vbExclamation, "Numero de Secuencia Incorrecto")
                    Exit Sub
                End If
                ' The second UPDATE also has no WHERE clause and writes the prefix, the series and
                ' the three counters as quoted, escaped text. Its result only decides whether this
                ' confirmation appears; the general success message follows in either case.
                If CrearVarios("UPDATE fijos SET " &
                    "hprefijo ='" & SqlTexto(Me.txtprefijo.Text) & "'," &
                    "hsecuencia ='" & SqlTexto(Me.txtseriea.Text) & "'," &
                    "hsecuencia1 ='" & SqlTexto(Me.tx1.Text) & "'," &
                    "hsecuencia2 ='" & SqlTexto(Me.tx2.Text) & "'," &
                    "hsecuencia3 ='" & SqlTexto(Me.tx3.Text) & "' ;", 0) = True Then
                    MsgBox("¡Secuenciales Modificados Satisfactoriamente!", vbInformation, "Secuenciales")
                End If
            End If

            ' The conditions are written from the seven line boxes before CargarSetupValues
            ' reloads the parameters, so the reload sees the new conditions.
            MsgBox("¡Los cambios se han realizado satisfactoriamente!" & vbNewLine & "Debe cerrar y Abrir nuevamente el programa, para aplicar la configuración", vbInformation, "Configuración Realizada")
            'actualizando condiciones
            CONdicioneS(Me.txtlinea1.Text, Me.txtlinea2.Text, Me.txtlinea3.Text, Me.txtlinea4.Text, Me.txtlinea5.Text, Me.txtlinea6.Text, Me.txtlinea7.Text)
            'Actualizando Paametros
            CargarSetupValues()
            ' LdemoX is read after the reload. The value 1 shows the demo-mode notice, 2 shows the
            ' entrepreneur-mode notice, and any other value shows neither.
            If Modmain.LdemoX = 1 Then MsgBox("¡Licencia en Modo DEMOSTRATIVO por 30 días!", vbExclamation, "Licencia en Modo DEMOSTRATIVO")
            If Modmain.LdemoX = 2 Then MsgBox("¡Licencia en Modo Emprendedor!", vbExclamation, "Licencia en Modo Emprendedor")
            Me.Close()
            Me.Dispose()

        Else
            MsgBox("¡No se han ejecutado los cambios porque existen errores de datos!", vbExclamation, "Configuración Fallida")
        End If

    End Sub

    ''' <summary>
    ''' Returns an empty string for Nothing so callers can concatenate without checking. Otherwise
    ''' MySqlHelper.EscapeString puts a backslash before quote characters, so ab'c becomes ab\'c and
    ''' stays inside the surrounding single quotes.
    ''' </summary>
    Private Shared Function SqlTexto(value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Uses the same Close then Dispose sequence that ends a successful save.
    ''' </summary>
    Private Sub tlexit_Click(sender As Object, e As EventArgs) Handles tlexit.Click
        Close()
        Dispose()
    End Sub
    ''' <summary>
    ''' The warning is shown before DesbloquearAqui runs. The toolbar state is then swapped; no
    ''' other code here enables tlsave.
    ''' </summary>
    Private Sub tlmodif_Click(sender As Object, e As EventArgs) Handles tlmodif.Click
        MsgBox("¡Para evitar fallas en el programa se recomienda no utilizarlo en ningun otro equipo" & vbNewLine & "mientras se realizan los cambios en la configuración!", vbInformation, "Debe cerrar todas las Instancias")
        DesbloquearAqui()
        Me.tlsave.Enabled = True
        Me.tlmodif.Enabled = False
    End Sub
    Private Sub pboxlogo_Click_1(sender As Object, e As EventArgs) Handles pboxlogo.Click
        Me.opl1.Title = "Seleccionar Imagen como logotipo ... "
        Me.opl1.Filter = "Imagenes (*.Jpg, Png, Gif, Bmp) |*.jpg; *.png; *.Gif; *.bmp"
        Try
            If Me.opl1.ShowDialog() = DialogResult.OK Then
                ' The previous image is disposed before it is replaced so its resources are
                ' released. If a later step throws, the preview has already been cleared.
                If Me.pboxlogo.Image IsNot Nothing Then Me.pboxlogo.Image.Dispose()
                Me.pboxlogo.Image = Nothing
                ' The image is read from a copy in memory, so the chosen file is not locked.
                Me.pboxlogo.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Me.opl1.FileName)))

                ' The logo is copied to Serv\logo1.jpg at 135x135. If that fails, the preview
                ' is cleared. A file that cannot be read as an image ends in the message below.
                If Not CambiarImagePr(Me.opl1.FileName, 135, 135, RutaMain.ToString & Empfolder & "Serv\logo1.jpg") Then
                    Me.pboxlogo.Image.Dispose()
                    Me.pboxlogo.Image = Nothing
                End If
            End If
        Catch ex As Exception
            ' Any exception, including a file that Image.FromStream cannot decode, is reported by
            ' its message only, and the handler ends.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Only the exact text "Modo Taller de Servicio" puts 0 in lblmode. Any other text, including
    ''' empty, puts 1. tlsave_Click saves Val(lblmode.Text) as hinv1.
    ''' </summary>
    Private Sub cmbmodalidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbmodalidad.SelectedIndexChanged
        If Me.cmbmodalidad.Text = "Modo Taller de Servicio" Then
            Me.lblmode.Text = 0
            Me.lblwayinforma.Text = "En modo taller el software funciona como control de admisión, status y entrega de equipos para la reparación o servicios técnicos."
        Else
            Me.lblwayinforma.Text = "En modo Control de trabajos el software funciona para controlar Trabajos y ordenes de trabajo realizas o por realizar, asi como los status de los procesos aplicados a un trabajo determinado"
            Me.lblmode.Text = 1
        End If

    End Sub
    Private Sub BtnResetKets_Click(sender As Object, e As EventArgs) Handles BtnResetKets.Click
        ' The confirmation comes before the SopDeclneNot check, so without support access the
        ' dialog still appears but nothing changes.
        Dim result As Short = (MsgBox("¿Desea resetear todas las claves y accesos de seguridad?", vbYesNo Or MsgBoxStyle.Question, "Resetear Claves"))
        If result = vbNo Then Exit Sub
        If Not SopDeclneNot Then Exit Sub
        Dim cSop As New soportePriveAction
        If cSop.YouClearPasword Then
            ' The log path is RutaMain, Empfolder and Cuentas\Log followed by LblFecaja.Text from
            ' its fourth character on, with slashes removed; text shaped dd/MM/yyyy gives
            ' LogMMyyyy.log. Each line holds the cash date, the time, UsuarioDiario, an empty
            ' field, Yosoy, the description and UsuarioWin, each followed by a tab.
            GuardarCualquierDato_Append(RutaMain.ToString + Empfolder + "Cuentas\" & "Log" & Replace(Mid(main.LblFecaja.Text, 4), "/", "") & ".log",
                                        main.LblFecaja.Text & vbTab &
                                        TimeOfDay & vbTab &
                                        UsuarioDiario & vbTab &
                                        vbTab &
                                        Yosoy & vbTab &
                                        "Cambio maestro de Password(Todos los Uusarios)" & vbTab &
                                        UsuarioWin & vbTab)
            MsgBox("¡Cambio realizado Satisfactoriamente!", vbInformation, "Cambio Realizado en Cliente")
        Else
            MsgBox("¡Cambio No Realizado!", vbExclamation, "Cambio No Realizado")
        End If

    End Sub

    ''' <summary>
    ''' The dialog always appears first, but here the SopDeclneNot check runs before the answer is
    ''' tested; both must pass before UpGradeDataBase(1) is called. A successful call is logged in
    ''' the same format as the password reset.
    ''' </summary>
    Private Sub btnAtrasar1_Click(sender As Object, e As EventArgs) Handles btnAtrasar1.Click
        Dim result As Object = (MsgBox("¿Esta seguro que desea atrasar 1 nivel de la versión de la Base de Datos?", vbYesNo Or MsgBoxStyle.Question, "Atrasar Versión Base de Datos"))
        If Not SopDeclneNot Then Exit Sub
        If result = vbNo Then Exit Sub
        Dim cSop As New soportePriveAction
        If cSop.UpGradeDataBase(1) Then
            GuardarCualquierDato_Append(RutaMain.ToString + Empfolder + "Cuentas\" & "Log" & Replace(Mid(main.LblFecaja.Text, 4), "/", "") & ".log",
                                        main.LblFecaja.Text & vbTab &
                                        TimeOfDay & vbTab &
                                        UsuarioDiario & vbTab &
                                        vbTab &
                                        Yosoy & vbTab &
                                        "Reparación atrasada a la base de Datos" & vbTab &
                                        UsuarioWin & vbTab)
            MsgBox("Base de Datos atrasada a 1 nivel Satisfactoriamente", vbInformation, "Corregido")
        Else
            MsgBox("¡Cambio No Realizado!", vbExclamation, "Cambio No Realizado")
        End If
    End Sub

    ''' <summary>
    ''' date1 is filled from the main form's cash date before ccobro opens modally, so the dialog
    ''' starts with that date.
    ''' </summary>
    Private Sub btnImplemenCtrlCobro_Click(sender As Object, e As EventArgs) Handles btnImplemenCtrlCobro.Click
        Dim result As Short = (MsgBox("¿Crear un control de cobro?", vbYesNo Or MsgBoxStyle.Critical, "Control de cobro"))
        If result = vbNo Then Exit Sub
        ccobro.date1.Text = main.LblFecaja.Text
        ccobro.ShowDialog()

    End Sub
    ''' <summary>
    ''' If Working_Local fails, the handler shows the administrator message and returns, and the
    ''' program keeps running. Past that check, End stops the whole application once DeleteActMain
    ''' returns, whether or not the activation was removed.
    ''' </summary>
    Private Sub btnKillAct_Click(sender As Object, e As EventArgs) Handles btnKillAct.Click
        Dim result As Object = (MsgBox("¡Esta función elimina la activación del equipo Actual, ¿Desea continuar con el proceso?", vbYesNo Or MsgBoxStyle.Question, "Quitar Activación de este Equipo"))
        If result = vbNo Then Exit Sub
        If Not Working_Local() Then
            MsgBox("¡Este programa debe Ejecutarse como Administrador!", vbExclamation, "Permisos denegados")
            Exit Sub
        End If
        Dim Clicencia As New ParamOnlyDordaBex
        If Clicencia.DeleteActMain(RifEmpresa.ToString) Then
            MsgBox("Activación Eliminada de este equipo, el Programa se cerrará", vbExclamation, "Proceso Satisfactorio")
        End If
        End
    End Sub

    ''' <summary>
    ''' Same flow as btnAtrasar1_Click but passes 10 to UpGradeDataBase. The log description is
    ''' identical, so the log does not show how many levels were rolled back.
    ''' </summary>
    Private Sub btnAtrasar10_Click(sender As Object, e As EventArgs) Handles btnAtrasar10.Click
        Dim result As Object = (MsgBox("¿Esta seguro que desea atrasar 10 nivel de la versión de la Base de Datos?", vbYesNo Or MsgBoxStyle.Question, "Atrasar Versión Base de Datos"))
        If Not SopDeclneNot Then Exit Sub
        If result = vbNo Then Exit Sub
        Dim cSop As New soportePriveAction
        If cSop.UpGradeDataBase(10) Then
            GuardarCualquierDato_Append(RutaMain.ToString + Empfolder + "Cuentas\" & "Log" & Replace(Mid(main.LblFecaja.Text, 4), "/", "") & ".log",
                                        main.LblFecaja.Text & vbTab &
                                        TimeOfDay & vbTab &
                                        UsuarioDiario & vbTab &
                                        vbTab &
                                        Yosoy & vbTab &
                                        "Reparación atrasada a la base de Datos" & vbTab &
                                        UsuarioWin & vbTab)
            MsgBox("Base de Datos atrasada a 10 nivel Satisfactoriamente", vbInformation, "Corregido")
        Else
            MsgBox("¡Cambio No Realizado!", vbExclamation, "Cambio No Realizado")
        End If
    End Sub
End Class
