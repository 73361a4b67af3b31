' Runs a license-activation form in two panels: the first shows the terms for the chosen usage
' mode, and the second collects company details plus a license and certificate. Load sets up the
' option list, loads the terms for the default mode, then restores an earlier entry from a temp
' file through BuscarData1 and InicirVerde. BtnActive_Click validates the fields, saves them to
' that temp file, and then takes one of two paths. It either records a demo locally and exits, or
' calls ToTryFirst, which sends everything to a server through ParamOnlyDordaBex. When the reply
' status is "201", ToTryFirst writes a license file and updates the fijos row. Modolin, SiEsAdmin
' and Chupil are form state that these handlers share.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports CovOlcTxc22

Public Class RperoMain
    ''' <summary>
    ''' Usage mode set by ReaderDats_Parametrios: 0 commercial, 1 demo, 2 monthly. It picks the
    ''' branch taken in BtnActive_Click and is also saved as the eleventh field of the temp file.
    ''' </summary>
    Dim Modolin As Byte = 0
    ReadOnly Encore As New VworkinitENK
    ''' <summary>
    ''' Count of non-"201" server replies in this form instance. ToTryFirst warns and clears the key
    ''' fields when it reaches 6 and ends the application at 10.
    ''' </summary>
    Dim Chupil As Short
    Dim Varfull As New Text.StringBuilder
    Dim MyNewEmpresa As New Text.StringBuilder
    ''' <summary>
    ''' When False, the monthly option is not offered, chkCaja stays disabled, the POS confirmation
    ''' is skipped and JeSPoX stays 0.
    ''' </summary>
    Dim SiEsAdmin As Boolean = True
    Private Sub RperoMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Width = 800
        Height = 600
        Pread.Width = 778
        Pread.Height = 444
        CmbOpciones.Items.Clear()
        CmbOpciones.Items.Add("Uso Comercial - Requiere Activación de Licenciamiento")
        ' If any of these comparisons holds, the form runs in non-admin mode, which affects the
        ' option list, chkCaja and the POS flag sent to the server.
        If "2" = 4 Or "2" = 2 Or "2" = 6 Or "2" = 8 Then
            SiEsAdmin = False
        End If
        ' Demo and monthly options are added only while LdemoX is 0, so once a demo or limited
        ' mode is recorded the commercial option is the only choice.
        If LdemoX = 0 Then
            If SiEsAdmin Then CmbOpciones.Items.Add("Uso Emprendimiento - Pago Mensual")
            CmbOpciones.Items.Add("Uso Demostrativo - 30 días de funcionamiento completo")
        End If
        ' Setting Text in code does not get past the Focused guard in
        ' CmbOpciones_SelectedIndexChanged, so the terms for the default mode are loaded
        ' explicitly on the next line.
        CmbOpciones.Text = "Uso Comercial - Requiere Activación de Licenciamiento"
        ReaderDats_Parametrios(CmbOpciones.Text)
        BuscarData1()
    End Sub

    Private Sub CmbOpciones_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbOpciones.SelectedIndexChanged
        ' Only user-driven changes count. Unchecking ChkOk disables BtnContinuar through
        ' ChkOk_CheckedChanged, so the terms must be accepted again for the newly chosen mode.
        If Not CmbOpciones.Focused Then Exit Sub
        ChkOk.CheckState = CheckState.Unchecked
        ReaderDats_Parametrios(CmbOpciones.Text)
    End Sub
    Private Sub ChkOk_CheckedChanged(sender As Object, e As EventArgs) Handles ChkOk.CheckedChanged
        If ChkOk.CheckState = CheckState.Checked Then BtnContinuar.Enabled = True Else BtnContinuar.Enabled = False
    End Sub
    ''' <summary>
    ''' Resets to commercial defaults (mode 0, Activar.rtf, chkCaja free and unchecked), then
    ''' overrides them by exact item text. Text matching neither case keeps the commercial defaults.
    ''' Demo and monthly force chkCaja checked and locked.
    ''' </summary>
    Private Sub ReaderDats_Parametrios(ByVal nopcion As String)
        TxtInforma.Clear()
        Modolin = 0
        chkCaja.Enabled = True
        chkCaja.Checked = False
        Dim Muestraf As String = RutaLocal.ToString & "Ayuda\Activar.rtf"
        Select Case nopcion
            Case "Uso Emprendimiento - Pago Mensual"
                Modolin = 2
                chkCaja.Enabled = False
                chkCaja.Checked = True
            Case "Uso Demostrativo - 30 días de funcionamiento completo"
                Muestraf = RutaLocal.ToString & "Ayuda\Activard.rtf"
                Modolin = 1
                chkCaja.Enabled = False
                chkCaja.Checked = True
        End Select
        ' Checking first avoids an exception from LoadFile when the terms file is missing; a
        ' fallback message is shown instead.
        If My.Computer.FileSystem.FileExists(Muestraf) Then
            TxtInforma.LoadFile(Muestraf)
        Else
            TxtInforma.Text = "No se encuentran las condiciones de uso del producto"
        End If
        ' Applied last so non-admin mode overrides the Enabled = True set at the top.
        If SiEsAdmin = False Then
            chkCaja.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Demo mode locks the license and certificate fields with a placeholder because the demo
    ''' branch of BtnActive_Click never checks them. SuperCheck then unlocks the inputs only if a
    ''' country is already present.
    ''' </summary>
    Private Sub BtnContinuar_Click(sender As Object, e As EventArgs) Handles BtnContinuar.Click
        Pread.Visible = False
        PActivai.Visible = True
        lblintent.Text = ""
        Txtcd.ReadOnly = False
        Txtcertificate.ReadOnly = False
        Lblinformo.Text = "Preparando Datos de Activación ...."
        If Modolin = 1 Then
            Txtcd.ReadOnly = True
            Txtcertificate.ReadOnly = True
            Txtcd.Text = "DEMO"
            Txtcertificate.Text = "DEMO"
        End If
        SuperCheck()
    End Sub
    ''' <summary>
    ''' Returns to the terms panel without clearing anything typed on the activation panel.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        Pread.Visible = True
        PActivai.Visible = False
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order: write permission, saving the temp file, then each field in
    ''' screen order. The first failure highlights its field pink, focuses it and stops, and only
    ''' after all pass does the mode-specific branch run.
    ''' </summary>
    Private Sub BtnActive_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnActive.Click
        If Working_Local() = False Then
            MsgBox("¡No hay privilegios de Administrador para realizar la activación en este equipo!", vbExclamation, "Permisos denegados para escribir en este equipo")
            Exit Sub
        End If
        ' The fields are saved before they are validated or normalized, so an abandoned or failed
        ' attempt is restored by BuscarData1 on the next load.
        If TempData() = False Then
            MsgBox("¡No hay Privilegios administrativos en este Equipo!" & vbNewLine & "¡Debe ejecutar este programa como Administrador!")
            Exit Sub
        End If
        ' Clears the pink highlight left by a previous failed attempt.
        TxtEmpresa.BackColor = SystemColors.Window
        Txtrif.BackColor = SystemColors.Window
        Txtcd.BackColor = SystemColors.Window
        Txtcertificate.BackColor = SystemColors.Window
        txtcountry.BackColor = SystemColors.Window
        Txtstate.BackColor = SystemColors.Window
        Txtcity.BackColor = SystemColors.Window
        TxtDir.BackColor = SystemColors.Window
        Txttel.BackColor = SystemColors.Window
        Txtcorreo.BackColor = SystemColors.Window
        txtcountry.Text = txtcountry.Text.ToUpper
        ' LblPaisNro holds the numeric country code set by InicirVerde. Empty or non-numeric text
        ' gives Val = 0, meaning no country was chosen.
        If Val(LblPaisNro.Text) = 0 Then
            MsgBox("¡Debe especificar el Pais! ", vbInformation, "Datos incompletos")
            txtcountry.BackColor = Color.LightPink
            txtcountry.Focus()
            Exit Sub
        End If
        If Txtstate.Text.Length < 3 Then
            MsgBox("¡Debe especificar el nombre del Estado!", vbInformation, "Datos incompletos")
            Txtstate.BackColor = Color.LightPink
            Txtstate.Focus()
            Exit Sub
        End If
        If Txtcity.Text.Length < 3 Then
            MsgBox("¡Debe especificar la Ciudad de Ubicación! ", vbInformation, "Datos incompletos")
            Txtcity.BackColor = Color.LightPink
            Txtcity.Focus()
            Exit Sub
        End If
        If Txttel.Text.Length < 6 Then
            MsgBox("¡Especifique el número de Teléfono de la Empresa!", vbInformation, "Datos incompletos")
            Txttel.BackColor = Color.LightPink
            Txttel.Focus()
            Exit Sub
        End If
        If TxtDir.Text.Length < 3 Then
            MsgBox("¡Debe especificar la dirección! ", vbInformation, "Datos incompletos")
            TxtDir.BackColor = Color.LightPink
            TxtDir.Focus()
            Exit Sub
        End If
        If CheckMail(Txtcorreo) = False Then
            Txtcorreo.BackColor = Color.LightPink
            Txtcorreo.Focus()
            Exit Sub
        End If
        Dim Suioks As Short
        ' For an admin with the POS box unchecked, answering No returns focus to the box, while
        ' Yes continues and later sends JeSPoX = 0.
        If SiEsAdmin Then
            If chkCaja.CheckState = CheckState.Unchecked Then
                Select Case MsgBox("El equipo No está marcado como CAJA POS de facturación ¿Desea activar el equipo solo para USO ADMINISTRATIVO?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Equipo CAJA POS no definido")
                    Case vbNo
                        chkCaja.Focus()
                        Exit Sub
                End Select
            End If
        End If
        ' Normalizes the id before checking it: "j-12.345 678" becomes "J12345678", which is 9
        ' characters and passes the 8 to 10 rule below.
        Txtrif.Text = Trim(Txtrif.Text.ToUpper)
        Txtrif.Text = Replace(Txtrif.Text, "-", "")
        Txtrif.Text = Replace(Txtrif.Text, ".", "")
        Txtrif.Text = Replace(Txtrif.Text, " ", "")
        ' Apostrophes become an acute accent because the company name is later concatenated into
        ' SQL text.
        TxtEmpresa.Text = Replace(Trim(TxtEmpresa.Text.ToUpper), "'", "´")
        ' The Tag is copied from LblPaisNro by InicirVerde. For code 862 the id must start with a
        ' letter and be 8 to 10 characters long; for other codes it only needs more than 5
        ' characters.
        If Val(txtcountry.Tag) = 862 Then
            ' An empty id gives "" here, and IsNumeric("") is False, so an empty id is rejected by
            ' the length check rather than this one.
            Dim PrimerCaracter = Microsoft.VisualBasic.Left(Txtrif.Text, 1)
            If IsNumeric(PrimerCaracter) = True Then
                MsgBox("¡El número de " & Label7.Text & " debe comenzar por una Letra!", vbInformation, "Datos incorrectos en el " & Label7.Text)
                Txtrif.BackColor = Color.LightPink
                Txtrif.Focus()
                Exit Sub
            End If
            If Txtrif.Text.Length > 10 Then
                MsgBox("¡El número de " & Label7.Text & "  tiene una longitud superior inválida por el tipo de País!", vbInformation, "Datos incompletos")
                Txtrif.BackColor = Color.LightPink
                Txtrif.Focus()
                Exit Sub
            End If

            If Txtrif.Text.Length < 8 Then
                MsgBox("¡El número de " & Label7.Text & " tiene una longitud inferior invalida por el tipo de País!", vbInformation, "Datos incompletos")
                Txtrif.BackColor = Color.LightPink
                Txtrif.Focus()
                Exit Sub
            End If
        Else
            If Txtrif.Text.Length <= 5 Then
                MsgBox("¡El número de " & Label7.Text & " tiene una longitud inferior invalida por el tipo de País!", vbInformation, "Datos incompletos")
                Txtrif.BackColor = Color.LightPink
                Txtrif.Focus()
                Exit Sub
            End If
        End If
        If TxtEmpresa.Text = "" Then
            MsgBox("¡Debe especificar el Nombre de la Empresa!", vbInformation, "Datos incompletos")
            TxtEmpresa.BackColor = Color.LightPink
            TxtEmpresa.Focus()
            Exit Sub
        End If
        If TxtEmpresa.Text.Length < 3 Then
            MsgBox("¡Nombre de Empresa Incorrecto!" & vbNewLine & " (Especifique el Nombre de la Empresa)", vbInformation, "Datos incompletos")
            TxtEmpresa.BackColor = Color.LightPink
            TxtEmpresa.Focus()
            Exit Sub
        End If

        ' Demo mode never contacts the server. It needs ParamOnlyDordaBex to accept the RIF, writes
        ' the company row with " (DEMO)" and then ends the application.
        If Modolin = 1 Then
            ' Any LdemoX of 1 or more is treated as a demo already in place, so a second demo
            ' registration is refused.
            If LdemoX >= 1 Then
                MsgBox("¡Ya estamos en modo DEMO!", vbExclamation, "Producto en DEMO")
                Exit Sub
            End If
            Suioks = MsgBox("Verifique que el Nombre de Empresa y " & Label7.Text & " esten correctos" & vbNewLine & "Empresa: " & TxtEmpresa.Text & vbNewLine & Label7.Text & " " & Txtrif.Text.ToUpper & vbNewLine & "Modo de Uso: " & CmbOpciones.Text, vbQuestion + vbYesNo, "Validar Datos")
            If Suioks = vbNo Then Exit Sub
            ' RifEmpresa is a StringBuilder shared outside this form; it is emptied before the
            ' normalized id, with quotes removed, is appended.
            RifEmpresa.Length = 0
            RifEmpresa.Append(Replace(Txtrif.Text.ToUpper, "'", ""))
            Dim cositas As New ParamOnlyDordaBex
            If cositas.MakeDeCositasNew(RifEmpresa.ToString) Then
                Dim TheMail As New Correo
                ' The row with hdecov=10 gets the name with " (DEMO)" added and quotes and
                ' backslashes removed, and hregistro gets "%" followed by the EncriptarCadena
                ' result. End then terminates the whole application at once.
                CrearVarios("update fijos set hempresaf='" & Replace(Replace(TxtEmpresa.Text.ToUpper & " (DEMO)", "'", ""), "\", "") & "',hregistro = '%" & TheMail.EncriptarCadena(Replace(Txtrif.Text.ToUpper, "'", "")) & "' where hdecov=10", 0)
                MsgBox("¡Se ha activado el producto en Modo Demomostrativo por 30 días!", vbInformation, "Registro Satisfactorio del Modo DEMO")
                End
            Else
                MsgBox("Existen errores al intentar generar las funciones de Demostrativo", vbExclamation, "Datos incompletos")
                Txtcd.Focus()
                Exit Sub
            End If
        ElseIf Modolin = 2 And LdemoX >= 2 Then
            MsgBox("¡Ya estamos en MODO EMPRENDEDOR LIMITADO!", vbExclamation, "Producto en MODO EMPRENDEDOR LIMITADO")
            Exit Sub
        Else
            ' Uppercases the license and removes spaces, then hyphens: "ab12-cd 34" becomes
            ' "AB12-CD34" and then "AB12CD34". The certificate gets the same treatment.
            Txtcd.Text = Replace(Trim(UCase(Txtcd.Text.ToUpper)), " ", "")
            Txtcd.Text = Replace(Trim(UCase(Txtcd.Text.ToUpper)), "-", "")
            Txtcertificate.Text = Replace(Trim(UCase(Txtcertificate.Text.ToUpper)), " ", "")
            Txtcertificate.Text = Replace(Trim(UCase(Txtcertificate.Text.ToUpper)), "-", "")
            ' After normalization the license needs at least 5 characters and the certificate at
            ' least 6; empty values get their own messages.
            If Txtcd.Text = "" Then
                MsgBox("¡Debe especificar el Número de Licencia!", vbInformation, "Falta el numero de Licencia")
                Txtcd.BackColor = Color.LightPink
                Txtcd.Focus()
                Exit Sub
            ElseIf Len(Txtcd.Text) < 5 Then
                MsgBox("Número de Licencia Incorrecta", vbInformation, "Datos incompletos")
                Txtcd.Focus()
                Txtcd.BackColor = Color.LightPink
                Exit Sub
            ElseIf Txtcertificate.Text = "" Then
                MsgBox("Debe especificar el Número de certificado de Autenticidad", vbInformation, "Datos incompletos")
                Txtcertificate.Focus()
                Txtcertificate.BackColor = Color.LightPink
                Exit Sub
            ElseIf Len(Txtcertificate.Text) < 6 Then
                MsgBox("Número de certificado de autenticidad Incorrecto", vbInformation, "Datos incompletos")
                Txtcertificate.BackColor = Color.LightPink
                Txtcertificate.Focus()
                Exit Sub
            End If
            Suioks = MsgBox("Verifique que el Nombre de Empresa y " & Label7.Text & " esten correctos" & vbNewLine & "Empresa: " & TxtEmpresa.Text & vbNewLine & Label7.Text & " " & Txtrif.Text.ToUpper & vbNewLine & "Modo de Uso: " & CmbOpciones.Text, vbQuestion + vbYesNo, "Validar Datos")
            If Suioks = vbNo Then Exit Sub
        End If
        ' Starts the progress animation and locks the inputs before ToTryFirst makes its blocking
        ' server call.
        Timer1.Enabled = True
        lblintent.Text = "Preparando conexión con el servidor"
        BloqHere(False)
        ToTryFirst()
    End Sub
    ''' <summary>
    ''' Toggles every input plus Activate and Back together. chkCaja is touched only for admins, so
    ''' in non-admin mode it stays locked.
    ''' </summary>
    Private Sub BloqHere(Sumbale As Boolean)
        Txtcity.Enabled = Sumbale
        Txtstate.Enabled = Sumbale
        Txttel.Enabled = Sumbale
        TxtDir.Enabled = Sumbale
        Txtcorreo.Enabled = Sumbale
        txtcountry.Enabled = Sumbale
        Txtrif.Enabled = Sumbale
        TxtEmpresa.Enabled = Sumbale
        Txtcd.Enabled = Sumbale
        Txtcertificate.Enabled = Sumbale
        If SiEsAdmin Then chkCaja.Enabled = Sumbale
        BtnActive.Enabled = Sumbale
        BtnBack.Enabled = Sumbale
    End Sub
    ''' <summary>
    ''' Only a user-driven country change triggers the lookup; BuscarData1 calls InicirVerde
    ''' directly.
    ''' </summary>
    Private Sub txtcountry_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtcountry.SelectedIndexChanged
        If Not txtcountry.Focused Then Exit Sub
        If Not txtcountry.Text = "" Then
            InicirVerde()
        End If
    End Sub
    ''' <summary>
    ''' Resolves the country typed or selected into a code through Prod_listados. It stores the code
    ''' in LblPaisNro and the Tag, replaces the text with the returned country name, sets Label7 to
    ''' that country's id label, then re-runs SuperCheck.
    ''' </summary>
    Sub InicirVerde()
        Dim CheckDirectorio As New Prod_listados
        Dim CodigoPais As Integer = Val(LblPaisNro.Text)
        ' The code comes from txtcountry.Text, so whatever LblPaisNro held before is replaced.
        CodigoPais = CheckDirectorio.Dev_Code_Countries_IntegratedINT(txtcountry.Text)
        LblPaisNro.Text = CodigoPais
        ' A code below 4 triggers one more lookup with the same text, and that second result is
        ' kept whatever it is.
        If CodigoPais < 4 Then
            CodigoPais = CheckDirectorio.Dev_Code_Countries_IntegratedINT(txtcountry.Text)
            LblPaisNro.Text = CodigoPais
        End If
        Dim Everrit As DataCountryIntegred = CheckDirectorio.Dev_Data_Integrated_Countries(CodigoPais)
        txtcountry.Text = Everrit.nombrPaisSTR
        txtcountry.Tag = LblPaisNro.Text
        Label7.Text = Everrit.nombreIdentificaPaisRifNitSTR
        SuperCheck()
    End Sub

    ''' <summary>
    ''' Fills the country list and sets the default code. If the temp file written by TempData
    ''' exists, it restores the fields and runs InicirVerde.
    ''' </summary>
    Private Sub BuscarData1()
        Dim CheckDirectorio As New Prod_listados
        CheckDirectorio.Country_list_integred(txtcountry)
        Dim CodigoPais As Integer = 862
        LblPaisNro.Text = CodigoPais
        Dim ArchivoTemp As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\isetempg21033r.tmp"
        ' With no saved entry, the method exits before InicirVerde, leaving the country and fields
        ' as Load set them.
        If Not My.Computer.FileSystem.FileExists(ArchivoTemp) Then Exit Sub
        Dim linea As String = ""
        Dim Leimos As String = ""
        Try
            Dim objReader As New System.IO.StreamReader(ArchivoTemp, System.Text.Encoding.UTF8)
            Do
                linea = objReader.ReadLine()
                If Not linea Is Nothing Then
                    Leimos = Leimos & linea & vbNewLine
                End If
            Loop Until linea Is Nothing
            objReader.Close()
            objReader.Dispose()
            If Not Leimos = "" Then
                ' The extra ";" guarantees a trailing element. A file from TempData has 12 fields,
                ' and the newline plus the added ";" give 13 parts (UBound 12), which passes the
                ' more-than-9 check. A semicolon typed inside a field shifts every later field.
                Dim Partir() As String = Split(Leimos & ";", ";")
                If UBound(Partir) > 9 Then
                    Txtrif.Text = Partir(0)
                    Txtcd.Text = Partir(1)
                    Txtcertificate.Text = Partir(2)
                    TxtEmpresa.Text = Partir(3)
                    Txtcity.Text = Partir(4)
                    Txtstate.Text = Partir(5)
                    TxtDir.Text = Partir(6)
                    Txttel.Text = Partir(7)
                    Txtcorreo.Text = Partir(8)
                    ' Index 10, the saved mode, is not restored; the mode always comes from the
                    ' combo.
                    LblPaisNro.Text = Val(Partir(9))
                End If

            End If
            ' Runs even when nothing was restored. Because InicirVerde looks the code up from
            ' txtcountry.Text, it overwrites the code just read into LblPaisNro.
            InicirVerde()
        Catch e As Exception
        End Try

    End Sub
    ''' <summary>
    ''' With no country, every input is locked except the country and Back, which forces the country
    ''' to be chosen first; otherwise all inputs are enabled.
    ''' </summary>
    Public Sub SuperCheck()
        If txtcountry.Text = "" Then
            BloqHere(False)
            BtnBack.Enabled = True
            txtcountry.Enabled = True
            txtcountry.Focus()
        Else
            BloqHere(True)
        End If
    End Sub
    ''' <summary>
    ''' Overwrites the temp file with one semicolon-joined line, with tabs removed. The address
    ''' keeps its case, the mail is lowercased and the other text fields are uppercased. On an I/O
    ''' error it logs through Errores_locales, closes file number 1 and returns False.
    ''' </summary>
    Private Function TempData() As Boolean
        Try
            FileOpen(1, My.Computer.FileSystem.SpecialDirectories.Temp & "\isetempg21033r.tmp", OpenMode.Output)
            PrintLine(1, Replace(UCase(Txtrif.Text) & ";" & UCase(Txtcd.Text) & ";" & UCase(Txtcertificate.Text) & ";" & UCase(TxtEmpresa.Text) & ";" & UCase(Txtcity.Text) & ";" & UCase(Txtstate.Text) & ";" & TxtDir.Text & ";" & UCase(Txttel.Text) & ";" & LCase(Txtcorreo.Text) & ";" & Val(LblPaisNro.Text) & ";" & Modolin & ";" & "", vbTab, ""))
            FileClose(1)
            Return True
        Catch ex As Exception
            Errores_locales(Err.Number, ex.Message, "Información general para activar")
            FileClose(1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Once at 95 the bar drops to 0 before adding 5, so it cycles 5, 10 … 95, 5 and never reaches
    ''' its maximum.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If pb1.Value >= 95 Then pb1.Value = 0
        pb1.Value = pb1.Value + 5
    End Sub
    ''' <summary>
    ''' Stops the animation and unlocks the inputs but leaves Activate disabled. The failure path of
    ''' ToTryFirst calls BloqHere(True) again afterwards, which re-enables it.
    ''' </summary>
    Private Sub Close_internet()
        Try
            BloqHere(True)
            Timer1.Enabled = False
            Lblinformo.ForeColor = Color.Red
            pb1.Value = 0
            Lblinformo.Text = "Conexión Finalizada"
            BtnContinuar.Enabled = True
            BtnActive.Enabled = False
            BtnBack.Enabled = True

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Checks the attempt counter, then sends all data in one blocking call. The reply is split on
    ''' "|": index 0 is the status ("201" means success), 2 is the message, 4 goes to PreparationNew
    ''' and 6 is the plan number.
    ''' </summary>
    Protected Sub ToTryFirst()
        ' Chupil is checked before the call, so the warning appears on the seventh attempt after
        ' six failures and the application ends on the eleventh.
        If Chupil = 6 Then
            MsgBox("¡Ya has intentado varias veces el proceso y no ha funcionado, Verifica los Datos del " & Label7.Text & ", Numero de Licencia y Certificado) para evitar bloqueo del proceso", vbInformation, "Activación en linea")
            Txtrif.Text = ""
            Txtcd.Text = ""
            Txtcertificate.Text = ""
            Txtrif.Focus()
        End If
        If Chupil = 10 Then
            MsgBox("Ha superado el número maximo de intentos", vbInformation, "Activación en Linea")
            Txtcd.Clear()
            Txtcertificate.Clear()
            Txtrif.Clear()
            MsgBox("El programa se cerrará, intente de nuevo con los datos correctos y verifique su conexión a Internet", vbInformation, "Activación en Linea demorada")
            End
            Exit Sub
        End If
        pb1.Visible = True
        pb1.Value = 0
        Timer1.Enabled = True
        Lblinformo.ForeColor = Color.Blue
        Lblinformo.Text = "Preparando Conexión "
        BtnContinuar.Enabled = False
        BtnActive.Enabled = False
        ' Forces a repaint so the status text shows before the synchronous server call holds the
        ' UI thread.
        Me.Refresh()
        Lblinformo.Text = "Procesando Activación"
        Dim ThePhone As New ParamOnlyDordaBex
        Dim Ijustwanted As Byte = 0
        Dim idclie As Byte = 1
        Dim DatoID As String = Replace(Txtcd.Text.ToLower, " ", "")
        Dim DatoCert As String = Replace(Txtcertificate.Text, " ", "")
        Dim AI22 As String = ThePhone.GetHardCode
        Dim DatKK As String = AI22 & "22"
        Timer1.Enabled = True
        lblintent.Text = "Preparando conexión con el servidor"
        BloqHere(False)
        Dim JeSPoX As Byte = 0
        ' The POS flag is 1 only for an admin with the box checked.
        If SiEsAdmin Then
            If chkCaja.CheckState = CheckState.Checked Then JeSPoX = 1
        End If
        Dim Superchop As String = ThePhone.PrepararDataAndEnviar(Ijustwanted, idclie, JeSPoX, AI22, DatoID, DatoCert, Replace(Txtrif.Text, " ", ""), UCase(TxtEmpresa.Text), Val(LblPaisNro.Text), UCase(Txtstate.Text), UCase(Txtcity.Text), "Dirección", Txttel.Text.Replace("'", ""), Txtcorreo.Text.Replace("'", ""), ThePhone.GetIpLocal, AI22, "1.0.17", DatKK)
        Dim Hay() As String = Split(Superchop, "|")
        ' Any status other than exactly "201" counts as failure and increments Chupil. The reply
        ' must contain at least three parts, because Hay(2) is read on both paths.
        If StrComp(Hay(0), "201") <> 0 Then
            Close_internet()
            MsgBox(Hay(2), vbExclamation, "Error al activar")
            Lblinformo.Text = Hay(2)
            lblintent.Text = Hay(2)
            Lblinformo.ForeColor = Color.Red
            BloqHere(True)
            Chupil += 1
            Me.Refresh()
            Exit Sub
        End If
        Dim elid As Integer = Val(Hay(1))
        Dim EstectudO As Byte = 0
        lblintent.Text = "Respuesta .." & Hay(2)

        Dim Queasi As Boolean = False
        ' A plan of 1 gets the full-activation message; any other value gets the limited-mode
        ' message.
        Dim Queplan As Byte = Val(Hay(6))
        ' A False result means the license file could not be written, and the application ends
        ' without a retry.
        Queasi = PreparationNew(Hay(4), JeSPoX, Queplan)
        If Queasi Then
            If StrComp(Hay(0), "201") = 0 Then
                Close_internet()
                Lblinformo.Text = "Activación Satisfactoria"
                Lblinformo.ForeColor = Color.Green
                Me.Refresh()
                If Queplan = 1 Then
                    MsgBox("¡Activación realizada satisfactoriamente!" & vbNewLine & "El sistema se cerarrá, inicie nuevamente", vbInformation, "Activación Lista")
                Else
                    MsgBox("¡Se ha activado el producto en MODO EMPRENDEDOR LIMITADO!", vbInformation, "Registro Satisfactorio del MODO EMPRENDEDOR LIMITADO")
                End If
                End
            Else
                Close_internet()
                Lblinformo.Text = "Error al activar"
                Me.Refresh()
                MsgBox("¡No se puede activar el programa, intenta de nuevo", vbCritical, "Activación fallida")
            End If
        Else
            MsgBox("¡No se puede activar el programa!, Comuniquese con Soporte del producto", vbCritical, "Activación No Procesada")
            End
        End If

    End Sub
    ''' <summary>
    ''' Hands the server data, id, POS flag, main.LblFecaja text, plan, license and certificate to
    ''' MakeaFileDone. The company row is updated only when that file step returns True.
    ''' </summary>
    Function PreparationNew(ndatelor As String, espos As Byte, nplan As Byte) As Boolean
        Dim yokboxer As New ParamOnlyDordaBex
        If yokboxer.MakeaFileDone(ndatelor, Txtrif.Text, espos, main.LblFecaja.Text, nplan, Txtcd.Text, Txtcertificate.Text) = True Then
            RegistrarDatabase()
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Performs the same fijos update as the demo path but without the " (DEMO)" suffix. Because
    ''' enrolar is empty, nothing extra is added to the SET list.
    ''' </summary>
    Sub RegistrarDatabase()
        Dim enrolar As String = ""
        Dim Newmailer As New Correo
        CrearVarios("update fijos set hempresaf='" & Replace(Replace(TxtEmpresa.Text.ToUpper, "'", ""), "\", "") & "', hregistro= '%" & Newmailer.EncriptarCadena(Replace(Txtrif.Text.ToUpper, "'", "")) & "'" & enrolar & " where hdecov=10", 0)

    End Sub
    ''' <summary>
    ''' Enter moves focus in a chain: country, state, city, phone, address, mail, then chkCaja if it
    ''' is enabled. Company name, id, license and certificate lead on to the Activate button.
    ''' </summary>
    Private Sub txtcountry_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtcountry.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then Txtstate.Focus()
    End Sub

    Private Sub Txtstate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtstate.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then Txtcity.Focus()
    End Sub
    Private Sub Txtcity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtcity.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then Txttel.Focus()
    End Sub
    Private Sub Txttel_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txttel.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then TxtDir.Focus()
    End Sub
    Private Sub Txtdir_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDir.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then Txtcorreo.Focus()
    End Sub
    Private Sub Txtcorreo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtcorreo.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            If chkCaja.Enabled Then chkCaja.Focus()
        End If
    End Sub
    Private Sub TxtEmpresa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtEmpresa.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then Txtrif.Focus()
    End Sub
    Private Sub Txtrif_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtrif.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then Txtcd.Focus()
    End Sub
    Private Sub Txtcd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtcd.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then Txtcertificate.Focus()
    End Sub
    Private Sub Txtcertificate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtcertificate.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then BtnActive.Focus()
    End Sub
    ''' <summary>
    ''' This handler has no Handles clause, so nothing in the form calls it.
    ''' </summary>
    Private Sub cmbuseriva_KeyPress(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar = ChrW(Keys.Enter) Then TxtEmpresa.Focus()
    End Sub
End Class
