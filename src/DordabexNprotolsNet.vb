Imports System.IO
Imports System.Net

Public Class DordabexNprotolsNet
    Friend Const Ierrorfile As String = "\eDatosgs878.tmp"
    Friend Const Iestoasstr As String = "\ietempgs87(.tmp"

    ''' <summary>
    ''' Set to 1 by Cakusw when a decoded answer is "ErrConectionFree"; the next Cakusw call then
    ''' uses the second address and sets it back to 0, so each such answer sends only the following
    ''' call to that address.
    ''' </summary>
    Private PruebaTime As Integer
    ''' <summary>
    ''' mPatronA and mPatronB are both 36 characters long and work as a position-for-position
    ''' substitution pair: Locar maps a character at index n of mPatronA to index n of mPatronB, and
    ''' DesLocar does the reverse. Characters found in neither table, such as uppercase letters and
    ''' punctuation, pass through unchanged.
    ''' </summary>
    Private Const mPatronA As String = "abcdefghijklmnopqrstuvwxyz1234567890"
    Private Const mPatronB As String = "9sacd2348bgefhin567ojklrmqz1upyvwx0t"

    ''' <summary>
    ''' Filled by MyiON_ztf and read by UFelicitar, so MyiON_ztf must run first, as YesIniciariDatos
    ''' does. When it is left empty, UFelicitar returns False without making a network call.
    ''' </summary>
    Dim lineatago As New System.Text.StringBuilder

    ''' <summary>
    ''' Reads the stored activation profile and builds the outgoing record only when characters 3 to
    ''' 12 equal "actyesoky1" and character 12 of the trimmed text is "1". If either check fails,
    ''' the record is cleared.
    ''' </summary>
    Sub MyiON_ztf()
        Dim vdata As New CovOlcTxc22.VworkinitENK
        Dim varas As New System.Text.StringBuilder

        varas.Append(vdata.Read_ProfileInst(RifEmpresa.ToString(), CStr(MyCodeCountry), "2", Val("1"), Val("0")))
        Dim res As Short = StrComp(Mid(varas.ToString(), 3, 10), "actyesoky1")
        Dim res0 As Short = StrComp(Mid(varas.ToString().Trim, 12, 1), 1)

        ' StrComp returns 0 on a match, so both comparison results must be 0. Comparing them with
        ' StrComp again compares their string forms, "0" against "0".
        If StrComp(res, 0) = 0 And StrComp(res0, 0) = 0 Then
            ' The profile must hold at least 7 "|"-separated fields. Field 5 is used as the
            ' password part and field 6 as the user part; with fewer fields, indexing throws.
            Dim arr() As String = Split(varas.ToString(), "|")

            Dim ruserLog As New System.Text.StringBuilder
            Dim rpasswdLog As New System.Text.StringBuilder
            Dim rrifLog As New System.Text.StringBuilder

            ruserLog.Length = 0
            ruserLog.Append(arr(6))

            rpasswdLog.Length = 0
            rpasswdLog.Append(arr(5))

            rrifLog.Length = 0
            rrifLog.Append(RifEmpresa.ToString())
            Dim ipL As String = GetIpLocal()
            If ipL = "" Then ipL = "Desconocido"
            lineatago.Length = 0
            ' Right("02", 2) is just "02", so every record starts with "02200", followed directly
            ' by the lowercased password. Fields are separated by "~~", and some slots are left
            ' empty. Spaces are removed from the password, user and RIF but not from the name,
            ' address or phone.
            lineatago.Append(Right("02", 2) & "200" + Replace(rpasswdLog.ToString().ToLower, " ", "") + "~~" + Replace(ruserLog.ToString(), " ", "") + "~~" + Replace(rrifLog.ToString(), " ", "") + "~~" + NombreEmpresa.ToString() + "~~" & "~~" & "~~" + DirEmpresa.ToString() + "~~" + TelEmpresa.ToString() + "~~" & "~~" & "~~" + CStr(MyCodeCountry) + "~~" + ipL + "~~" & "~~2~~" & "~~1.0.16 - 06FB24~~")

        Else
            lineatago.Length = 0
        End If

    End Sub
    ''' <summary>
    ''' Enforces the required order: the record is built first, then sent, and the server's verdict
    ''' is returned.
    ''' </summary>
    Friend Function YesIniciariDatos() As Boolean
        MyiON_ztf()
        Return UFelicitar()
    End Function
    ''' <summary>
    ''' Returns False when the record is shorter than 2 characters. Otherwise it prefixes the
    ''' application identifier, sends the text through Cakusw and turns the decoded answer into True
    ''' or False with ItsInterpretationAction.
    ''' </summary>
    Public Function UFelicitar() As Boolean

        If Len(lineatago.ToString()) < 2 Then Return False

        Dim spp As New Servicios.DordabexNprotolsNet

        Dim band123c As String = "ID_APLICACION_AQUI"
        Dim textoMix As String = band123c & lineatago.ToString()

        Dim myM As String = spp.Cakusw(textoMix)
        Return spp.ItsInterpretationAction(myM)


    End Function
    ''' <summary>
    ''' Makes a GET request to ifirst plus "?whit=" and param, then returns the response body up to
    ''' its first space. Any exception, including network failure, yields the fixed literal below
    ''' instead. Cakusw passes that literal to LoProfesado like a real reply.
    ''' </summary>
    Public Function SpeackWho(param As String, ifirst As String) As String
        Dim myResponse As String
        Try
            Dim ankerA = ifirst
            Dim chwhit = "?whit=" & param
            Dim myRequest As WebRequest = WebRequest.Create(ankerA + chwhit)
            Dim myResp As WebResponse = myRequest.GetResponse()
            Dim myStream As Stream = myResp.GetResponseStream()
            Dim readerStream As New StreamReader(myStream)

            ' An empty body splits into a single empty element, so arr(0) is "" rather than an
            ' error.
            Dim arr() As String = Split(readerStream.ReadToEnd(), " ")
            myResponse = arr(0)
        Catch ex As Exception
            myResponse = "U0VpNmY2aUM3aTRoOGQ3YUNvNjhkaXpoQEZvNmpkNmQ="
        End Try
        Return myResponse

    End Function
#Region "camuflar texto"

    ''' <summary>
    ''' Strips characters used as separators or markup and turns an apostrophe into an acute accent.
    ''' For example, "a|b'c!" becomes "ab´c". The accent is not ASCII, so Profesar's ASCII encoding
    ''' later turns it into "?".
    ''' </summary>
    Public Function AutoReplace(valore As String) As String

        valore = Replace(valore, "*", "")
        valore = Replace(valore, "|", "")
        valore = Replace(valore, "'", "´")
        valore = Replace(valore, "!", "")
        valore = Replace(valore, "¡", "")
        valore = Replace(valore, "<", "")
        valore = Replace(valore, ">", "")
        valore = Replace(valore, vbTab, "")
        valore = Replace(valore, vbCrLf, "")

        Return valore

    End Function

#End Region
    ''' <summary>
    ''' Envio de basura del licenciamiento para procesar en servidor
    ''' </summary>
    ''' <returns></returns>
    Friend Function Cakusw(param As String) As String
        ' Primary address, used unless the previous call armed the fallback through PruebaTime.
        Dim ankerAPr1 As String = "https://licencias.example/consola/"

        Dim ankerC3 As String = "http://licencias-respaldo.example:8080/consola/"

        Dim ankerA As String = ankerAPr1

        If PruebaTime = 1 Then
            ankerA = ankerC3
            PruebaTime = 0
        End If

        Dim xkey As String = "CLAVE_ENVIO_AQUI"
        Dim xkey0 As String = "CLAVE_RESPUESTA_AQUI"

        ' Outgoing text is cleaned, encoded with xkey and sent. The reply is decoded with xkey0,
        ' so both keys must match what the server expects.
        Dim myResp As String = SpeackWho(Profesar(AutoReplace(param), xkey), ankerA)

        Dim myRes As String = ""

        myRes = LoProfesado(myResp, xkey0)


        If myRes = "ErrConectionFree" And PruebaTime = 0 Then
            PruebaTime = 1
        End If

        Return myRes

    End Function


#Region "Encriptar/Desencriptar model A"

    ''' <summary>
    ''' Prepends the key to the data, then walks the result from index 1 onward. For each character
    ''' it appends the substituted data character and then the substituted key character, cycling
    ''' through the key. The text is then Base64-encoded twice. Example: key "K" and data "A-" give
    ''' "KA-"; indices 1 and 2 produce "AK-K", which is then double-encoded. Any exception returns
    ''' "".
    ''' </summary>
    Public Function Profesar(ByVal dato As String, ykey As String) As String
        Try
            Dim indice As Integer
            Dim baseString As String = ""
            Dim c1 As String
            dato = ykey & dato ' agrego la clave al principio de la cadena
            Dim c2 As Integer = 0
            Dim xmaxi As Integer = ykey.Length()
            ' Substring is 0-based and the loop starts at 1, so the character at index 0, the
            ' first key character, is never written.
            For indice = 1 To dato.Length() - 1
                If c2 >= ykey.Length() Then ' si supera la longitud de la clave repite la clave
                    c2 = 0
                End If
                c1 = ykey.Substring(c2, 1) ' caracter que mezclaremos que corresponde a la clave
                'Lleno en baseString, el caracter mezclado mediante la codificacion de esta funcion y el caracter de la clave 
                baseString = baseString & Locar(dato.Substring(indice, 1), xmaxi, indice) & Locar(c1, c2, indice)
                c2 = c2 + 1
            Next
            ' Encoding.ASCII replaces any character above 127 with "?", so non-ASCII input does
            ' not survive the round trip.
            Dim asciiB() As Byte = System.Text.Encoding.ASCII.GetBytes(baseString)
            Dim valorActB64 As String = Convert.ToBase64String(asciiB)
            asciiB = System.Text.Encoding.ASCII.GetBytes(valorActB64)
            valorActB64 = Convert.ToBase64String(asciiB)
            Return valorActB64
        Catch e As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Substitutes through the mPatronA-to-mPatronB table. The result depends only on caracter.
    ''' </summary>
    Private Function Locar(ByVal caracter As String, ByVal maxi As Integer, ByVal voy As Integer) As String
        Dim carRep As String = caracter
        Dim ExisteCar As Integer = mPatronA.IndexOf(caracter)
        If ExisteCar >= 0 Then carRep = mPatronB.Substring(ExisteCar, 1)
        Return carRep
    End Function

    ''' <summary>
    ''' Decodes Base64 once, then walks from index 1, reverse-substituting each character and
    ''' keeping every other one (indices 1, 3, 5, …). Example: "xAKBK" keeps "A" and "B" and drops
    ''' both "K", giving "AB". Invalid Base64 returns "", which ItsInterpretationAction treats as an
    ''' unknown answer. The output does not depend on the contents of ykey.
    ''' </summary>
    Public Function LoProfesado(ByVal dato As String, ykey As String) As String
        Try
            Dim indice As Integer
            Dim res As String
            Dim asciiB() As Byte
            asciiB = Convert.FromBase64String(dato)
            Dim valorAct As New String(System.Text.Encoding.ASCII.GetChars(asciiB))
            res = ""
            Dim c2 As Integer = 0
            Dim xmaxi As Integer = ykey.Length()
            Dim cc3 As Integer = 0

            For indice = 1 To valorAct.Length() - 1
                Dim caracter As String = DesLocar(valorAct.Substring(indice, 1), xmaxi, indice)
                If cc3 = 0 Then
                    res = res & caracter
                    cc3 = 1
                Else
                    cc3 = 0
                End If
            Next
            Return res
        Catch e As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Realiza el deslocaliado de los Caracteres del Patron
    ''' </summary>
    ''' <param name="caracter">caracter a transformar</param>
    ''' <param name="maxi">Cantidad de Caracteres maximo de la Clave</param>
    ''' <param name="voy"> Punto actual donde se localiza ubicado en el texto</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function DesLocar(ByVal caracter As String, ByVal maxi As Integer, ByVal voy As Integer) As String
        ' Inverse of Locar, mapping a character at index n of mPatronB back to index n of
        ' mPatronA.
        Dim carRep As String = caracter
        Dim ExisteCar As Integer = mPatronB.IndexOf(caracter)
        If ExisteCar >= 0 Then carRep = mPatronA.Substring(ExisteCar, 1)
        Return carRep
    End Function

#End Region
    ''' <summary>
    ''' Interpreta y muestra resultados unicamente
    ''' </summary>
    ''' <param name="RealAnswer"></param>
    Friend Function ItsInterpretationAction(RealAnswer As String) As Boolean

        ' The connection and data-error answers return True and set soport1, so a server fault
        ' does not block the caller. Answers that block the product call detener(False). Some of
        ' them also record a marker with SiHolA, which Si_Iniciar_Rev123 reads back later.
        If RealAnswer = "ErrConectionFree" Then
            soport1 = True
            Return True
        ElseIf RealAnswer = "ErrorDataval" Then
            soport1 = True
            Return True
        ElseIf RealAnswer = "ErrorCodifinf" Then
            soport1 = True
            Return True
        ElseIf RealAnswer = "NoExitstItLicval" Then
            MsgBox("¡Licenciamiento en uso no está Registrado Legalmente!, Comuniquese con su distribuidor de Software", vbCritical + vbQuestion + vbSystemModal, "Posible Fraude en Licencia")
            Validar.Text = "Detectado fraude en Activación de Producto!"
            Validar.ShowDialog()
            Ltrue = False
            main.mnuactivarSofware.Text = "Activar Programa"
            detener(False)
            SiHolA("NOEXISTE")
            soport1 = False
            Return False
        ElseIf RealAnswer = "LicItsLockedBy" Then
            MsgBox("¡Licencia Bloqueada, Contacte a su proveedor de Sistema!", vbCritical + vbQuestion + vbSystemModal, "Licencia Bloqueada")
            detener(False)
            SiHolA("BLOQUE")
            soport1 = False
            Return False
        ElseIf RealAnswer = "ActQuantEmpty" Then
            soport1 = True
            Return True
        ElseIf RealAnswer = "IdItsInvalidDat" Then
            MsgBox("¡Los datos de su Licencia son Invalidos o Incorrectos!, Comuniquese con su distribuidor", vbCritical + vbQuestion + vbSystemModal, "Datos incorrectos")
            soport1 = False
            Return False
        ElseIf RealAnswer = "PleaseKillActLog" Then

            Ltrue = False
            main.mnuactivarSofware.Text = "Activar Programa"
            Dim tw As New CovOlcTxc22.VworkinitENK

            ' Calls Kim_ProfileAfter with the same "2", 1, 0 arguments that Read_ProfileInst
            ' receives elsewhere in this class.
            tw.Kim_ProfileAfter("2", Val("1"), Val("0"))

            soport1 = False

            Return False
        ElseIf RealAnswer = "LockDisabledLic1" Then
            MsgBox("¡Licencia Deshabilitada, Contacte a su proveedor de Sistema!", vbCritical + vbQuestion + vbSystemModal, "Licencia Deshabilitada")
            detener(False)
            SiHolA("DESHABIT")
            soport1 = False
            Return False
        ElseIf RealAnswer = "DifClassProdInv3" Then
            MsgBox("¡Existe un problema con el tipo de Licenciamiento, Licenciamiento Inválido!", vbCritical + vbQuestion + vbSystemModal, "Licenciamiento Inválido")
            detener(False)
            soport1 = False
            Return False
        ElseIf RealAnswer = "YouMustUpdVers11" Then
            MsgBox("¡Debe actualizar el programa!", vbExclamation, "Versión actual Depreciada")
            detener(False)
            SiHolA("UPDATE1")
            soport1 = False
            Return False
        ElseIf RealAnswer = "I67itsOkcontactivactin" Then

            soport1 = True
            Return True

        ElseIf RealAnswer = "NotIsValuable" Then
            MsgBox("¡No es posible validar la Información!", vbExclamation, "Imposible ejecutar acción")

            soport1 = True
            Return False
        ElseIf RealAnswer = "itsOkValidateReady" Then
            soport1 = True
            Return True

        ElseIf RealAnswer = "NotIsPossActivateAg" Then
            MsgBox("¡No es posible Activar el producto!", vbExclamation, "Imposible Activar")

            soport1 = True
            Return False
        ElseIf RealAnswer = "ITsperfectValidate01" Then

            ' Only this answer sets Ltrue to True and calls sayjello.
            soport1 = True
            Ltrue = True
            sayjello()
            Return True
        Else

            ' Unrecognised text, including "" from a failed decode, leaves soport1 True and
            ' returns False.
            soport1 = True
            Return False
        End If


    End Function
    ''' <summary>
    ''' Maps the same answer codes to user-facing Spanish text with no side effects. "NotIsValuable"
    ''' and "NotIsPossActivateAg" share the same message.
    ''' </summary>
    Friend Function ItsInterpretationInfo(RealAnswer As String) As String

        If RealAnswer = "ErrConectionFree" Then
            Return "Error de Conexión, no establecido con el servidor"
        ElseIf RealAnswer = "ErrorDataval" Then
            Return "Error de Datos al establecer protocolos en el servidor"
        ElseIf RealAnswer = "ErrorCodifinf" Then
            Return "Error de Codificación de Datos"
        ElseIf RealAnswer = "NoExitstItLicval" Then
            Return "No existen los datos del licenciamiento especificado"
        ElseIf RealAnswer = "LicItsLockedBy" Then
            Return "Licencia Bloqueada"
        ElseIf RealAnswer = "ActQuantEmpty" Then
            Return "No tiene activaciones disponibles"
        ElseIf RealAnswer = "IdItsInvalidDat" Then
            Return "Los datos del Licencia son invalidos o Incorrectos"
        ElseIf RealAnswer = "PleaseKillActLog" Then
            Return "Licencia en conflicto"
        ElseIf RealAnswer = "LockDisabledLic1" Then
            Return "Licencia deshabilitada"
        ElseIf RealAnswer = "DifClassProdInv3" Then
            Return "Tipo de licenciamiento es incorrecta, no coincide con el registrado"
        ElseIf RealAnswer = "YouMustUpdVers11" Then
            Return "Debe actualizar el programa a la ultima versión disponible"
        ElseIf RealAnswer = "I67itsOkcontactivactin" Then
            Return "En preparación de Activación"

        ElseIf RealAnswer = "NotIsValuable" Then
            Return "Imposible validar datos de licenciamiento"

        ElseIf RealAnswer = "itsOkValidateReady" Then
            Return "Activado Satisfactoriamente"

        ElseIf RealAnswer = "NotIsPossActivateAg" Then
            Return "Imposible validar datos de licenciamiento"

        ElseIf RealAnswer = "ITsperfectValidate01" Then
            Return "Validación Satisfactoria"
        Else
            Return "Error desconocido"
        End If

    End Function


    ''' <summary>
    ''' Overwrites Data\isoafS022.tmp with a single line: "F" followed by the encrypted,
    ''' tab-separated fields fixed name, date, etipe and version. Etipe is the third field, which
    ''' Si_Iniciar_Rev123 reads at index 2. Errors are swallowed.
    ''' </summary>
    Private Sub SiHolA(etipe As String)
        Dim DetalleE As String = RutaMain.ToString + Empfolder + "Data\isoafS022.tmp"
        Try
            ' File number 1 is closed first so that FileOpen does not fail if an earlier operation
            ' left that number open.
            FileClose(1)

            FileOpen(1, DetalleE, OpenMode.Output)

            Dim mpad As New Correo
            PrintLine(1, "F" + mpad.EncriptarCadena("Empresa Modelo - Servicios" & vbTab & Today.Date.ToString() & vbTab & etipe & vbTab + "1.0.16 - 06FB24"))
            FileClose(1)


        Catch ex As Exception
            FileClose(1)
            Return
        Finally
            FileClose(1)
        End Try

    End Sub

    ''' <summary>
    ''' Returns False when the marker file is absent, and every other path also returns False. The
    ''' branches differ only in the message shown and in whether detener(False) runs or Ltrue is
    ''' cleared.
    ''' </summary>
    Friend Function Si_Iniciar_Rev123() As Boolean
        Dim DetalleE As String = RutaMain.ToString + Empfolder + "Data\isoafS022.tmp"
        If My.Computer.FileSystem.FileExists(DetalleE) = True Then

            Dim espy As String = ""
            Try
                FileOpen(1, DetalleE, OpenMode.Input)
                While (Not EOF(1))
                    ' Keeps only the last line and drops its first character, the "F" that SiHolA
                    ' prefixes, before decrypting.
                    espy = Mid(LineInput(1), 2)
                End While
                FileClose(1)
                Dim mpad As New Correo
                Dim arr() As String = Split(mpad.DesEncriptarCadena(espy), vbTab)
                FileClose(1)
                ' Fewer than three tab-separated fields make this index throw, and the catch block
                ' returns False.
                If arr(2) = "BLOQUE" Then
                    MsgBox("¡Su Licencia aparece Bloqueada, en caso de error Contacte a su proveedor de Sistema!", vbCritical + vbQuestion + vbSystemModal, "Licencia Bloqueada")
                    detener(False)
                    Return False

                ElseIf arr(2) = "DESHABIT" Then
                    MsgBox("¡Su Licencia aparece como Deshabilitada, en caso de error Contacte a su proveedor de Sistema!", vbCritical + vbQuestion + vbSystemModal, "Licencia Deshabilitada")
                    detener(False)
                    Return False

                ElseIf arr(2) = "NOEXISTE" Then
                    MsgBox("¡Su Licencia No Aparce Registrada como Legal!, Comuniquese con su distribuidor de este Producto", vbCritical + vbQuestion + vbSystemModal, "Posible Fraude en Licencia")
                    Validar.Text = "Detectado fraude en Activación de Producto!"
                    Validar.ShowDialog()
                    Ltrue = False
                    main.mnuactivarSofware.Text = "Activar Programa"
                    detener(False)
                    Return False

                ElseIf arr(2) = "UPDATE1" Then
                    MsgBox("¡Su licencia Requiere Actualización, Ingrese al portal y descargue la última versión!", vbCritical + vbQuestion + vbSystemModal, "Licencia Desactualizada")
                    detener(False)
                    Return False

                ElseIf arr(2) = "TESTOFF" Then
                    MsgBox("¡El periodo de Prueba ha Expirado!", vbCritical + vbQuestion + vbSystemModal, "Periodo de Prueba finalizado")
                    Ltrue = False
                    Return False

                ElseIf arr(2) = "TIMEOFF" Then
                    MsgBox("¡Su Licencia ha Vencido!", vbCritical + vbQuestion + vbSystemModal, "Licencia Vencida")
                    Ltrue = False
                    Return False

                Else
                    MsgBox("¡Exite un problema con su Licencia, Contacte a su proveedor de Sistema!", vbCritical + vbQuestion + vbSystemModal, "Problema en Licencia")
                    detener(False)
                    Return False
                End If

            Catch ex As Exception
                FileClose(1)
                Return False
            End Try

        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Verifica la dirección IP local para registros
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function GetIpLocal() As String
        ' Keeps the last address in the host entry that is not IPv6 link-local, so the result may
        ' be IPv4 or a global IPv6 address. It returns "" when no address qualifies or name
        ' resolution fails.
        Dim ipaddress As String
        Dim hostname As String

        hostname = System.Net.Dns.GetHostName
        ipaddress = ""
        Try
            Dim valu As Short = System.Net.Dns.GetHostEntry(hostname).AddressList.Length - 1
            For a As Short = 0 To valu
                If System.Net.Dns.GetHostEntry(hostname).AddressList(a).IsIPv6LinkLocal = False Then ipaddress = System.Net.Dns.GetHostEntry(hostname).AddressList(a).ToString
            Next

            Return ipaddress
        Catch ex As Exception
            Return ""
        End Try


    End Function

    ''' <summary>
    ''' Crear codigo de licencia para servidor
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function myG30(ettxrif As String, m1serialDD As String, ttxcertificate As String, ttxcd As String) As String
        ' Builds a licence code from the RIF, the serial and three five-digit numbers, then
        ' interleaves certificate characters with RECORGI. Randomize seeds Rnd, so repeated calls
        ' give different codes.
        Randomize()
        ' Takes the last five characters of the serial as a number padded to five digits. For
        ' example, "ABC01234" gives "01234".
        Dim serialEnlaceA13 As String = Format(Val(Right(m1serialDD, 5)), "00000")

        ' Example: "J-12345678-9" becomes "J123456789", and characters 3 to 7 give "23456".
        ' Doubling gives "46912". A result with six digits, such as 120000, is cut to "12000" by
        ' Left.
        Dim rifnum As String = Replace(Replace(Trim(ettxrif), "-", ""), ".", "")
        rifnum = Mid(rifnum, 3, 5)

        Dim RndMix1 As String

        If IsNumeric(rifnum) Then
            RndMix1 = Left(Format(Val(rifnum) * 2, "00000"), 5)
        Else
            RndMix1 = Format(Val(100000 * Rnd()), "00000")

        End If

        Dim RndMix2 As String

        RndMix2 = Format(Val(100000 * Rnd()), "00000")


        Dim RndMix3 As String
        RndMix3 = Format(Val(100000 * Rnd()), "00000")

        Dim CRIF As String = Right(Replace(ettxrif, "-", ""), 5)


        ' Example: serial digits "12" give V1E1 "24", and the fourth digit "1" of "46912" gives
        ' V1E2 "3". V1E3 is the last two digits of RndMix2, and V1E4 is the first three digits of
        ' RndMix3 doubled.
        Dim V1E1 = CStr(CDbl(Mid(serialEnlaceA13, 3, 2)) * 2)
        Dim V1E2 = CStr(CDbl(Mid(RndMix1, 4, 1)) * 3)
        Dim V1E3 = Right(RndMix2, 2)
        Dim V1E4 = CStr(CDbl(Left(RndMix3, 3)) * 2)

        Dim ValEXIT1 As String
        Dim ValEXIT2 As String
        Dim ValEXIT3 As String
        Dim ValEXIT4 As String

        ' Values from 65 to 89 become uppercase letters A to Y; anything else falls back to a
        ' fixed character. For example, 24 gives "2".
        If CDbl(V1E1) > 64 And CDbl(V1E1) < 90 Then
            ValEXIT1 = CStr(Chr(CInt(V1E1)))
        Else
            ValEXIT1 = "2"
        End If

        If CDbl(V1E2) > 64 And CDbl(V1E2) < 90 Then
            ValEXIT2 = CStr(Chr(CInt(V1E2)))
        Else
            ValEXIT2 = "S"
        End If

        If CDbl(V1E3) > 64 And CDbl(V1E3) < 90 Then
            ValEXIT3 = CStr(Chr(CInt(V1E3)))
        Else
            ValEXIT3 = "3"
        End If

        If CDbl(V1E4) > 64 And CDbl(V1E4) < 90 Then
            ValEXIT4 = CStr(Chr(CInt(V1E4)))
        Else
            ValEXIT4 = "Z"
        End If


        Dim startexplicit As String = _
       UCase(ValEXIT1 & "1" & Right(CRIF, 2) & ValEXIT2 & ValEXIT3 & _
       Left(Hex(RndMix3), 4) & _
       "0" & _
        V1E1 & _
        ValEXIT4 & _
        Right(Hex(RndMix2), 3) & _
        V1E2 & _
        Left(CRIF, 2) & _
       Left(Hex(RndMix1), 2) & _
       ValEXIT3 & _
                Mid(Hex(RndMix1), 3, 2) & _
       Left(rifnum, 2) & _
       V1E3 & _
       Hex(serialEnlaceA13) & ValEXIT2 & _
                Left(CStr(CInt(RndMix3) * 4), 2))

        Return RECORGI(startexplicit, ttxcertificate, ttxcd)
    End Function
    ''' <summary>
    ''' Copies NTEXT one character at a time. After every fourth character it inserts the same
    ''' character of SIFON, the second to last, because j never changes; "0" becomes nothing and "3"
    ''' becomes "W". After the sixth character it inserts characters 2 and 3 of lfon with any zeros
    ''' removed. Example: "ABCDEFGH", "XYZ" and "A05" give "ABCDYEF5GHY". A SIFON shorter than 2
    ''' characters inserts nothing.
    ''' </summary>
    Public Function RECORGI(ByVal NTEXT As String, ByVal SIFON As String, ByVal lfon As String) As String
        Dim valore As String = ""

        Dim i, in1, j As Integer

        j = SIFON.Length() - 1
        Dim varx As String = ""
        For i = 1 To NTEXT.Length

            in1 = in1 + 1
            Dim dato As String = ""
            If in1 = 4 Then
                If j > 0 Then
                    dato = Mid(SIFON, j, 1)


                    If dato = "0" Then dato = ""
                    If dato = "3" Then dato = "W"
                End If
                in1 = 0
            End If
            If i = 6 Then
                varx = Replace(Mid(lfon, 2, 2), "0", "")
            End If
            valore = valore + Mid(NTEXT, i, 1) & dato & varx
            varx = ""
        Next
        Return valore
    End Function
    Friend Sub ValidarAnswersGrl(dilapo As String())

    End Sub

    ''' <summary>
    ''' Applies the same profile check as MyiON_ztf. It returns "Nop0001|" when the check fails, or
    ''' "Yes1521|" followed by selected fields when it passes. The profile needs at least 22 fields.
    ''' </summary>
    Friend Function GetPadON() As String
        Dim vdata As New CovOlcTxc22.VworkinitENK
        Dim varas As New System.Text.StringBuilder

        varas.Append(vdata.Read_ProfileInst(RifEmpresa.ToString(), CStr(MyCodeCountry), "2", Val("1"), Val("0")))
        Dim res As Short = StrComp(Mid(varas.ToString(), 3, 10), "actyesoky1")
        Dim res0 As Short = StrComp(Mid(varas.ToString().Trim, 12, 1), 1)
        Dim PadN As String = "Nop0001|"
        If StrComp(res, 0) = 0 And StrComp(res0, 0) = 0 Then
            Dim arr() As String = Split(varas.ToString(), "|")
            Dim vtxtname As String = ""

            If arr(12) = "Mi1" Then
                vtxtname = "RF "
            End If

            ' Field 17 is read as yyyymmdd and reordered. For example, "20240315" gives
            ' "15/03/2024", prefixed with "RF " when field 12 is "Mi1".
            Dim vdatee As String = vtxtname + Mid(arr(17), 7, 2) & "/" & Mid(arr(17), 5, 2) & "/" & Mid(arr(17), 1, 4)
            PadN = "Yes1521|" + vdatee + "|" + arr(5).Trim + "|" + arr(1) + "|" + arr(2) + "|" + arr(7) + "|" + arr(13) + "|" + arr(14) + "|" + arr(15) + "|" + arr(18) + "|" + arr(20) + "|" + arr(21) + "|" + arr(9)
        End If
        Return PadN
    End Function

End Class
