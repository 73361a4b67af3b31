Imports System.Net
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Public Class ParamOnlyDordaBex
    Const eDirIpEndPoint As String = "https://api.vendor.example/"
    ''' <summary>
    ''' Holds the six pipe-separated fields of the last reply parsed by AdministraResultado, in the
    ''' order bandeonroid|mensaje|errrnro|plowid|avalidar|newversion; callers read them by position
    ''' after a "201|" or "199|" prefix is added.
    ''' </summary>
    Dim Localrespuesta As String = ""
    ''' <summary>
    ''' Only GetDDsrn is used from this object, and only by GetHardCode.
    ''' </summary>
    Private ReadOnly Encore As New CovOlcTxc22.VworkinitENK
    Friend Const Ierrorfile = "\elDatosg21033r.txt"
    Friend Const Iestoasstr = "\isetempg21033r.tmp"
    ''' <summary>
    ''' mPatronA and mPatronB hold the same 36 characters in different orders; Locar maps a
    ''' character's index in A to the character at that index in B, and DesLocar does the reverse,
    ''' e.g. 'a' (index 0) becomes '9' and 'b' becomes 's'.
    ''' </summary>
    Private Const mPatronA As String = "abcdefghijklmnopqrstuvwxyz1234567890"
    Private Const mPatronB As String = "9sacd2348bgefhin567ojklrmqz1upyvwx0t"

    ''' <summary>
    ''' Builds a machine code from GetDDsrn: half its numeric value, absolute integer part, prefixed
    ''' by a letter. Example: "15000" gives 7500, whose first two digits "75" are Chr(75) = "K", so
    ''' the result is "K7500". A non-numeric value goes through Val as 0 and yields "A0".
    ''' </summary>
    Friend Function GetHardCode() As String
        Dim nrnna2, nrnna3, nrnna4 As String
        nrnna2 = Val(Encore.GetDDsrn) / 2
        nrnna3 = Math.Abs(Int(nrnna2))
        nrnna4 = Microsoft.VisualBasic.Left(nrnna3, 2)
        ' Only the codes 65 to 90 (A to Z) are kept as the prefix; short or low numbers fall back
        ' to 65, e.g. 50 gives "A50" and 4 gives "A4".
        If nrnna4 < 65 Or nrnna4 > 90 Then nrnna4 = 65
        nrnna2 = Chr(nrnna4) + nrnna3
        Return nrnna2
    End Function

    ''' <summary>
    ''' Returns True only when the check endpoint answers with status 200 and a body exactly equal
    ''' to "YesIsWorkingOK!". Error statuses and network failures surface as exceptions from
    ''' GetResponse and return False without a dialog, so the dialog appears only for other
    ''' responses that reach the Using block.
    ''' </summary>
    Friend Function CheckConexionServer() As Boolean
        Dim EDirIp As String
        Dim BankOk As Boolean = False
        Dim errls As Byte = 1
        Dim nres As String
        Dim Letrass As String = "No hay conexión con la plataforma, verifique su conexión a internet o intente otro metodo"
        Try
            EDirIp = "https://api.vendor.example/consola_v1/check/?&hi=askItsWorking"
            Dim request As HttpWebRequest = CType(WebRequest.Create(EDirIp), HttpWebRequest)
            request.Method = "GET"
            request.ContentType = "application/json"
            request.Accept = "application/json"
            Using responselLIma As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
                Dim elstatus As Integer = responselLIma.StatusCode
                If elstatus = 200 Then
                    Dim elrstream As StreamReader = New StreamReader(responselLIma.GetResponseStream)
                    Using cuerpos As New StreamReader(responselLIma.GetResponseStream)
                        nres = elrstream.ReadToEnd
                        ' Any other body, including the same text with extra whitespace, leaves
                        ' errls at 1 and triggers the dialog below.
                        If nres = "YesIsWorkingOK!" Then
                            BankOk = True
                            errls = 0
                        End If
                    End Using
                End If
                If errls = 1 Then
                    MessageBox.Show(Letrass, "Error en respuesta de la plataforma", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End Using
            Return BankOk
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Posts paramSTR as UTF-8 JSON to the consola_v3 base URL plus the path in complet and returns
    ''' "code|body". Status 200 is reported as "201", any other status that arrives without an
    ''' exception is passed through, and exceptions become "199|" plus the VB error number and
    ''' description.
    ''' </summary>
    Private Function PostProccessDne(paramSTR As String, complet As String) As String
        Dim ndatas As String = ""
        Dim ekeya As String = "<api-key>"
        Dim eDirIp As String = "https://api.vendor.example/consola_v3/" + complet
        Try
            Dim request As HttpWebRequest = CType(WebRequest.Create(eDirIp), HttpWebRequest)
            request.Method = "POST"
            request.ContentType = "application/json"
            request.Accept = "application/json"
            Dim datas As Byte() = UTF8Encoding.UTF8.GetBytes(paramSTR)
            ' ContentLength comes from the encoded byte count, not the string length, because
            ' multi-byte UTF-8 characters make the two differ. It must be set before
            ' GetRequestStream is opened.
            request.ContentLength = datas.Length
            If ekeya <> "" Then
                request.Headers.Add("Param", ekeya)
            End If
            Using requestStream As Stream = request.GetRequestStream()
                requestStream.Write(datas, 0, datas.Length)
            End Using
            Using responselLIma As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
                Dim elstatus As Integer = responselLIma.StatusCode
                Using reader As New StreamReader(responselLIma.GetResponseStream)
                    Dim lresult = reader.ReadToEnd
                    If elstatus = 200 Then
                        ' AdministraResultado treats "201" as the only success header, so a 200
                        ' status is renamed to it here.
                        ndatas = "201|" + lresult
                    Else
                        ndatas = elstatus & "|" & lresult
                    End If
                    Return ndatas
                End Using
            End Using
        Catch ex As Exception
            ' Error statuses thrown by GetResponse also end here, so callers see "199" instead of
            ' the HTTP status for them.
            Return "199|" & Err.Number & " " & Err.Description
        End Try
    End Function

    ''' <summary>
    ''' Sends an activation or validation request and returns "201|" or "199|" followed by
    ''' Localrespuesta, split as [1] bandeonroid, [2] mensaje, [3] errrnro, [4] plowid, [5]
    ''' avalidar, [6] newversion. If the post fails, the default Localrespuesta gives "199|0|Sin
    ''' datos recibidos|0|0|0|0".
    ''' </summary>
    Friend Function PrepararDataAndEnviar(castId As Short, mplowid As Integer, isaPos As Byte, complement As String, licId As String, nCetifiedid As String, rifcustom As String,
                                          customname As String, countrycust As Integer, statecust As String, citycust As String, addrescust As String, phonecust As String,
                                          emailcust As String, ipcust As String, harddrivecode As String, eversion As String, macedquipo As String) As String
        Dim servRESPUESTA As String = "199|Error no Identificado"
        Dim nkeya1 As String = "<encode-key>"
        ' These six values are encoded with Profesar before they go into the JSON; the other
        ' fields are sent as given.
        licId = Profesar(licId, nkeya1)
        nCetifiedid = Profesar(nCetifiedid, nkeya1)
        rifcustom = Profesar(rifcustom, nkeya1)
        harddrivecode = Profesar(harddrivecode, nkeya1)
        ipcust = Profesar(ipcust, nkeya1)
        macedquipo = Profesar(macedquipo, nkeya1)

        Dim ParamSTR As New StringBuilder
        ParamSTR.Clear()
        ' The JSON is built by plain concatenation, so values go into the body exactly as passed.
        ParamSTR.Append("{""nidproducto"":""2"",""castid"":""" & castId & """,""mplowid"":""" & mplowid & """,""licid"":""" + licId + """," +
                        """certifiedid"":""" + nCetifiedid + """,""isapos"":""" & isaPos & """,""complement"":""" + complement + """,""rifcustom"":""" + rifcustom + """," +
                        """customname"":""" + customname + """,""countrycust"":""" & countrycust & """,""statecust"":""" + statecust + """,""citycust"":""" + citycust + """," +
                        """addrescust"":""" + addrescust + """,""phonecust"":""" + phonecust + """,""emailcust"":""" + emailcust + """,""ipcust"":""" + ipcust + """," +
                        """harddrivecode"":""" + harddrivecode + """,""eversion"":""" + eversion + """,""macedquipo"":""" + macedquipo + """}")

        Dim complementD As String = "activate/"
        ' castId 1 selects the validate/ path, and every other value, including 0, selects
        ' activate/.
        If castId = 1 Then complementD = "validate/"
        Dim CadenaJson As String = PostProccessDne(ParamSTR.ToString, complementD)
        ' The "201|" prefix depends on AdministraResultado returning True, which needs both a 201
        ' header and an avalidar value of "true"; a 201 reply whose avalidar is anything else
        ' still gets "199|".
        If AdministraResultado(CadenaJson) Then
            servRESPUESTA = "201|" & Localrespuesta
        Else
            servRESPUESTA = "199|" & Localrespuesta
        End If
        Return servRESPUESTA
    End Function

    ''' <summary>
    ''' Returns the piece at index nint after splitting on ":", or "" when that index does not
    ''' exist. The appended ":" makes index 1 exist for input with no colon, so "abc" gives "". A
    ''' value that contains a colon is cut at it: "\"t\":\"10:30\"" gives "\"10".
    ''' </summary>
    Friend Function DevStrSecond(alm As String, nint As Integer) As String
        Dim partes As String() = Split(alm + ":", ":")
        Try
            Return partes(nint)
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Parses a "code|JSON" string from PostProccessDne into Localrespuesta and returns True only
    ''' for header "201" with avalidar "true". Example:
    ''' 201|{"a":"true","b":"12","c":"p","d":"Ok","e":"0","f":"1"} yields "12|Ok|0|p|true|1" and
    ''' True.
    ''' </summary>
    Private Function AdministraResultado(errltexto As String) As Boolean
        ' Resetting first means every False return leaves this default for the caller.
        Localrespuesta = "0|Sin datos recibidos|0|0|0|0"
        If errltexto = "" Then Return False
        ' The appended "|" makes ResultadosE(1) exist even when the input has no separator.
        Dim aPartesE As String = errltexto + "|"
        Dim ResultadosE As String() = Split(aPartesE, "|")
        Dim strcabecera As String = ResultadosE(0)
        Dim strdatosR As String = ResultadosE(1)
        If strcabecera <> "201" Then Return False
        '{"bandeonroid":"0","errrnro":"0","mensaje":"Ok","plowid":"3","avalidar":"false"}
        Dim carA As String = Replace(Replace(ResultadosE(1) + StrDup(3, ","), "{", ""), "}", "")
        Dim strsignos As String() = Split(carA, ",")
        Dim vtrue As Boolean = False
        Try
            ' Fields are taken by position, not by key name: pair 0 is avalidar, 1 bandeonroid, 2
            ' plowid, 3 mensaje, 4 errrnro and 5 newversion. A comma inside any value shifts every
            ' later position.
            Dim ebandeonroid As Integer = Val(Replace(DevStrSecond(strsignos(1), 1), """", ""))
            Dim eerrrnro As String = Replace(DevStrSecond(strsignos(4), 1), """", "")
            Dim emensaje As String = Replace(DevStrSecond(strsignos(3), 1), """", "")
            Dim eplowid As String = Replace(DevStrSecond(strsignos(2), 1), """", "")
            Dim eavalidar As String = Replace(DevStrSecond(strsignos(0), 1), """", "")
            Dim enewversion As String = Replace(DevStrSecond(strsignos(5), 1), """", "")
            Localrespuesta = ebandeonroid & "|" + emensaje + "|" + eerrrnro + "|" + eplowid + "|" + eavalidar + "|" + enewversion
            If eavalidar = "true" Then
                vtrue = True
            End If
            Return vtrue
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Acts on a server error number with dialogs, shared flags and SiHolA lock markers, and
    ''' returns True only for 31. Numbers not listed, such as the 0 from a failed post, do nothing
    ''' and return False, so YesIniciarParamDataD3All reports failure for every number except 31.
    ''' </summary>
    Friend Function ItsInterpretationAction(realErrorNro As Integer, msncomple As String) As Boolean
        Dim enewversion As Boolean = False
        Select Case realErrorNro
            Case 12, 22
                ' Numbers 12 and 22 clear the licensed and demo flags, reset the menu caption and
                ' write the NOEXISTE marker.
                MsgBox(msncomple, MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "Posible Fraude en Licencia")
                MsgBox("¡Su Licenciamiento no está Registrado Legalmente!, Comuniquese con su distribuidor de Software", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "Posible Fraude en Licencia")
                Validar.Text = "Detectado fraude en Activación de Producto!"
                Validar.ShowDialog()
                Ltrue = 0
                main.mnuactivarSofware.Text = "Activar Programa"
                LdemoX = False
                LoclAllSystesms = True
                SiHolA("NOEXISTE")
            Case 13, 23
                LoclAllSystesms = True
                SiHolA("BLOQUE")
            Case 14
                LoclAllSystesms = True
                SiHolA("BLOQUE")
            Case 15, 25
                LoclAllSystesms = True
                SiHolA("BLOQUE")
            Case 16
                LoclAllSystesms = True
                SiHolA("BLOQUE")
            Case 17, 27
                MsgBox("¡Licencia Bloqueada, Contacte a su proveedor de Sistema!", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "Licencia Bloqueada")
                LoclAllSystesms = True
                SiHolA("BLOQUE")
            Case 18, 28
                MsgBox("¡Licencia Deshabilitada, Contacte a su proveedor de Sistema!", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "Licencia Deshabilitada")
                LoclAllSystesms = True
                SiHolA("DESHABIT")
            Case 19, 29
                'Empresa fuera del Servicio
                Ltrue = 0
                main.mnuactivarSofware.Text = "Activar Programa"
                ' Numbers 19 and 29 remove both local license files for the current company id
                ' instead of writing a marker.
                DeleteActMain(RifEmpresa.ToString)
            Case 24
                'Licenciamiento Vencido
                Dim bloqueoT As Boolean = True
                ' Number 24 re-reads the local license. If that yields fewer than ten fields,
                ' bloqueoT stays True and the system is locked.
                Dim licstrings As String = ObtenerDatosLIcenciaMIento(RifEmpresa.ToString)
                Dim charIn As String() = Split(licstrings, "|")
                If UBound(charIn) > 8 Then 'tiene datos validos
                    Dim fraseSer As String = "Licenciamiento Solvente"
                    If Val(charIn(8)) = 0 Then
                        fraseSer = "Licenciamiento Vencido"
                    End If
                    Dim nrdays2 As Integer = 0
                    nrdays2 = Val(charIn(2))
                    ' The lock applies only at 15 or more days past expiry: -20 locks with a title
                    ' showing 20, while -3 shows the renewal notice and leaves bloqueoT False.
                    If nrdays2 <= -15 Then
                        bloqueoT = True
                        MsgBox("¡Licencia Detenida por Vencimiento!", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "Licencia Vencida desde hace " & Math.Abs(nrdays2))
                    Else
                        MsgBox("¡Licencia Vencida, Esperando Renovación al día " & nrdays2 & "!", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "Licencia Vencida")
                        bloqueoT = False
                    End If
                End If
                If bloqueoT Then
                    LoclAllSystesms = True
                    SiHolA("BLOQUE")
                End If
            Case 31 'Hay una nueva version disponible
                MsgBox("¡Hay una nueva actualización disponible de este producto!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Visite nuestra página web: www.vendor.example")
                enewversion = True
            Case 32
                MsgBox("¡Ya se alcanzó el limite de Cajas POS del Plan de Licenciamiento!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Visite nuestra página web: www.vendor.example")
            Case 33
                LoclAllSystesms = True
                SiHolA("NOVERMOD")
            Case 34
                MsgBox(msncomple, MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "POS-Caja no Registrado")
        End Select
        Return enewversion
    End Function

    ''' <summary>
    ''' Returns the last address of the host entry that is not IPv6 link-local, so the result
    ''' depends on the order of AddressList and may be IPv4 or IPv6. It returns "" when resolution
    ''' throws or no address qualifies. The host entry is looked up again on each use inside the
    ''' loop.
    ''' </summary>
    Friend Function GetIpLocal() As String
        Dim misubgrao As String = Dns.GetHostName
        Dim ChoperaIpOk As String = ""
        Try
            Dim appeare As Short
            For appeare = 0 To Dns.GetHostEntry(misubgrao).AddressList.Length - 1
                If Not Dns.GetHostEntry(misubgrao).AddressList(appeare).IsIPv6LinkLocal Then
                    ChoperaIpOk = Dns.GetHostEntry(misubgrao).AddressList(appeare).ToString
                End If
            Next appeare
            Return ChoperaIpOk
        Catch ex As Exception
            Return ""
        End Try

    End Function
    ''' <summary>
    ''' Overwrites the marker file under RutaMain and Empfolder with one line: "F" plus
    ''' Correo.EncriptarCadena of a tab-joined label, today's date, the etipe tag and a version
    ''' string. Errors are swallowed.
    ''' </summary>
    Private Sub SiHolA(etipe As String)
        Dim msparamData As String = RutaMain.ToString + Empfolder + "Data\isoafS022.tmp"
        Try
            ' The legacy file number 1 is global to the VB file API, so it is closed first in case
            ' another caller left it open; FileOpen fails on a number already in use.
            FileClose(1)
            FileOpen(1, msparamData, OpenMode.Output, OpenAccess.Default)
            Dim seguridad As New Correo
            PrintLine(1, "F" + seguridad.EncriptarCadena("Sistemas DordaBex - Servicios" + Chr(9) + Today.Date.ToString + Chr(9) + etipe + Chr(9) + "1.0.17"))
            FileClose(1)
        Catch ex As Exception
            FileClose(1)
            Exit Sub
        Finally
            FileClose(1)
        End Try
    End Sub

    ''' <summary>
    ''' Encodes dato by prepending ykey, walking the result from index 1 and emitting each
    ''' substituted character followed by the next substituted key character, cycling through ykey.
    ''' The text is then Base64-encoded twice. Example with key "k" and dato "ab": "kab" yields "9"
    ''' "g" "s" "g", giving "9gsg" before Base64. Any exception returns "".
    ''' </summary>
    Public Function Profesar(ByVal dato As String, ByVal ykey As String) As String
        Try
            Dim txto As String = ""
            Dim OkVoy As Integer
            dato = ykey & dato
            Dim YVoy As Integer = 0
            Dim lequi1 = ykey.Length
            ' Index 0 of the combined string, the key's first character, is never emitted.
            For OkVoy = 1 To dato.Length - 1
                Dim ker As String
                If Not YVoy < ykey.Length Then YVoy = 0
                ker = ykey.Substring(YVoy, 1)
                txto = txto & Locar(dato.Substring(OkVoy, 1), lequi1, OkVoy) & Locar(ker, YVoy, OkVoy)
                YVoy = YVoy + 1
            Next OkVoy
            ' ASCII encoding turns any non-ASCII character into '?', so such input cannot be
            ' recovered.
            Dim newBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(txto)
            Dim newText As String = System.Convert.ToBase64String(newBytes)
            newBytes = System.Text.Encoding.ASCII.GetBytes(newText)
            newText = System.Convert.ToBase64String(newBytes)
            Return newText
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' The result depends only on caracter; characters outside mPatronA, such as capitals,
    ''' punctuation and '?', pass through unchanged.
    ''' </summary>
    Private Function Locar(ByVal caracter As String, ByVal maxi As Integer, ByVal voy As Integer) As String
        Dim posialm = mPatronA.IndexOf(caracter)
        Locar = caracter
        If posialm >= 0 Then Locar = mPatronB.Substring(posialm, 1)
    End Function
    ''' <summary>
    ''' Decodes one Base64 layer, then keeps positions 1, 3, 5 and so on, mapping each back through
    ''' DesLocar; index 0 is skipped and even positions are dropped. Invalid Base64 returns "".
    ''' </summary>
    Public Function LoProfesado(ByVal dato As String, ByVal ykey As String) As String
        Try
            Dim bytes() As Byte = System.Convert.FromBase64String(dato)
            Dim originalText As String = New String(System.Text.Encoding.ASCII.GetChars(bytes))
            Dim psss As String = ""
            Dim OkVoy As Integer
            Dim dia As String
            Dim YVoy As Integer = 0
            Dim lequi1 = ykey.Length
            Dim nbuscacutA As Integer = 0
            For OkVoy = 1 To originalText.Length - 1
                dia = DesLocar(originalText.Substring(OkVoy, 1), lequi1, OkVoy)
                If nbuscacutA = 0 Then
                    psss = psss & dia
                    nbuscacutA = 1
                Else
                    nbuscacutA = 0
                End If
            Next OkVoy
            Return psss
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Function DesLocar(ByVal caracter As String, ByVal maxi As Integer, ByVal voy As Integer) As String
        Dim posialm = mPatronB.IndexOf(caracter)
        DesLocar = caracter
        If posialm >= 0 Then DesLocar = mPatronA.Substring(posialm, 1)
    End Function

    ''' <summary>
    ''' Checks partner credentials against the service and returns True only when the reply's first
    ''' value is "true" and its second is "201". A failed or throwing ping returns False, but only
    ''' when the network reports as available; otherwise the request is still attempted.
    ''' </summary>
    Friend Function CheckValidatePartnerKey(nname As String, nkey As String) As Boolean
        If My.Computer.Network.IsAvailable Then
            Try
                If Not My.Computer.Network.Ping("api.vendor.example", 1000) Then
                    Return False
                End If
            Catch ex As Exception
                Return False
            End Try
        End If

        Dim eDirIp As String
        Dim BankOk As Boolean = False
        Dim errls As Byte = 1
        Dim Letrass As String = "No hay conexión con la plataforma, verifique su conexión a internet o intente otro metodo"
        Try
            eDirIp = "https://api.vendor.example/validatePartnerOwn/"
            Dim request As HttpWebRequest = CType(WebRequest.Create(eDirIp), HttpWebRequest)
            request.Method = "POST"
            request.ContentType = "application/json"
            request.Accept = "application/json"
            Dim secur As New Correo
            ' The name and key are cleaned and passed through Correo hash helpers before sending;
            ' the date comes from main.LblFecaja.Text and the customer is RifEmpresa.
            Dim bodyrequest As String = "{""nipartneruser"":""" & secur.ObtenerHashSHA256(LimpiarINjection(nname.Trim)) & """,""everkey"":""" &
                                        secur.GenerarMD5(nkey.Replace("\", "").Replace("'", "")) & """,""datees"":""" & FechaFormatedYMD(main.LblFecaja.Text) &
                                        """,""times"":""" & PrepararFormatoTimeFree(TimeOfDay) & """,""customer"":""" + RifEmpresa.ToString() + """}"
            Dim byteArray As Byte() = UTF8Encoding.UTF8.GetBytes(bodyrequest)
            Dim noKeyss As String = secur.ObtenerHashSHA256("<header-seed>")
            request.ContentLength = byteArray.Length
            request.Headers.Add("Keydata", noKeyss)
            Using requestStream As Stream = request.GetRequestStream()
                requestStream.Write(byteArray, 0, byteArray.Length)
            End Using
            Using responselLIma As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
                Dim elstatus As Integer = responselLIma.StatusCode
                If elstatus = 200 Then
                    Dim elrstream As StreamReader = New StreamReader(responselLIma.GetResponseStream)
                    Using cuerpos As New StreamReader(responselLIma.GetResponseStream)
                        Dim servicios As String = elrstream.ReadToEnd
                        Dim aPartesE As String = servicios
                        ' Three commas are appended after the stripped body, so indexes 0 to 2
                        ' always exist. A body without commas gives empty values and False rather
                        ' than an exception. Values are read by position, as in
                        ' AdministraResultado.
                        Dim ResultadosE As String() = Split(Replace(Replace(aPartesE + "," + StrDup(2, ","), "{", ""), "}", ""), ",")
                        Dim avalido As String = Replace(DevStrSecond(ResultadosE(0), 1), """", "")
                        Dim cabeza As String = Replace(DevStrSecond(ResultadosE(1), 1), """", "")
                        Dim resultJson As String = Replace(DevStrSecond(ResultadosE(2), 1), """", "")
                        If avalido = "true" And cabeza = "201" Then
                            BankOk = True
                        End If
                    End Using
                End If
            End Using
            Return BankOk
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Builds the demo file path in CommonApplicationData\USOIsbn, creating the folder if needed.
    ''' The name comes from Correo.ObtenerHashSHA256 of "d302" plus the key, so it does not depend
    ''' on GetHardCode, unlike NrutaLOc.
    ''' </summary>
    Private Function NrutaThirtyLOc(nkey2 As String) As String
        Dim seque As New Correo
        Dim nsub As String = "USOIsbn"
        Dim publicAppDataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
        Dim APPFOLDER As String = System.IO.Path.Combine(publicAppDataPath, nsub)
        If Not My.Computer.FileSystem.DirectoryExists(APPFOLDER) Then My.Computer.FileSystem.CreateDirectory(APPFOLDER)
        Dim filePath As String = System.IO.Path.Combine(APPFOLDER, seque.ObtenerHashSHA256("d302" + nkey2) + ".dll")
        Return filePath
    End Function
    ''' <summary>
    ''' Validates the 30-day demo file and sets LdemoX to 1 when it is still running. LdemoX is
    ''' cleared first, so every False return leaves demo mode off. Expected fields are [0] start
    ''' date as YYYYmiMMmiDD and [2] CodificarSHA512 of the key.
    ''' </summary>
    Friend Function CheckDemoThirtys(nkey2 As String) As Boolean
        LdemoX = 0
        Dim filePath As String = NrutaThirtyLOc(nkey2)
        Dim seque As New Correo
        If Not My.Computer.FileSystem.FileExists(filePath) Then Return False
        Dim dataofile As String = ObtenerDatosDescifrados(filePath, NkeyOwn(1))
        If dataofile = String.Empty Then Return False
        Dim boldfile As Boolean = False
        Try
            Dim douser() As String = Split(dataofile, "1mxm1")
            ' A file without any "1mxm1" separator is rejected here. One with fewer than three
            ' fields throws at douser(2) and also returns False.
            If UBound(douser) = 0 Then Return False
            Dim nkeyStr As String = seque.CodificarSHA512(nkey2)
            If StrComp(nkeyStr, douser(2)) <> 0 Then Return False
            Dim revisaf() As String = Split(douser(0), "mi")
            If UBound(revisaf) <= 1 Then Return False
            Dim hoy As Date = Today.Date
            Dim Ldia = CDate(revisaf(0) + "-" + revisaf(1) + "-" + revisaf(2))
            ' The trial ends 30 days after the start date and includes that day: on day 25,
            ' NDAYDIFF is 5 and a warning shows; on day 30 it is 0 and still valid; on day 31 the
            ' trial is over.
            Dim laFecmaxm = DateAdd(DateInterval.Day, 30, Ldia)
            ' Rebuilding both dates from yyyy-MM-dd text keeps only the date part, so the
            ' comparison counts whole days.
            Dim fecact As Date = CDate(Format(laFecmaxm.Year, "0000") & "-" & Format(laFecmaxm.Month, "00") & "-" & Format(laFecmaxm.Day, "00"))
            Dim f1 As Date = CDate(Format(hoy.Year, "0000") & "-" & Format(hoy.Month, "00") & "-" & Format(hoy.Day, "00"))
            Dim NDAYDIFF As Integer = DateDiff(DateInterval.Day, f1, fecact)
            If f1 > fecact Then
                MsgBox("¡Periodo de Prueba DEMO 30 días- Finalizado!", MsgBoxStyle.Exclamation, "Fin de Evaluación del Producto")
            Else
                If NDAYDIFF < 9 Then
                    MsgBox("¡Periodo de Prueba DEMO 30 días - Finaliza en " & NDAYDIFF & " días!", MsgBoxStyle.Exclamation, "Evaluación del Producto por culminar")
                End If
                LdemoX = 1
                boldfile = True
            End If
            Return boldfile
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Creates the demo file only if it does not exist yet, so the trial start date is fixed at
    ''' first creation. After writing, it runs CheckDemoThirtys, which sets LdemoX and gives the
    ''' return value.
    ''' </summary>
    Friend Function MakeDeCositasNew(nkey2 As String) As Boolean
        Dim filePath As String = NrutaThirtyLOc(nkey2)
        If My.Computer.FileSystem.FileExists(filePath) Then Return CheckDemoThirtys(nkey2)

        Dim seque As New Correo
        Try
            Using fileStream As New FileStream(filePath, FileMode.Create, FileAccess.Write)
                Using binaryWriter As New BinaryWriter(fileStream)
                    Dim hoy As Date = Today.Date
                    Dim Ldia As String = CStr(Today.Year) + "mi" + Format(Today.Month, "00") + "mi" + Format(Today.Day, "00")
                    Dim numDays As Integer = 0
                    ' The layout is start date, "E0", key hash, date, an empty field, date, with a
                    ' trailing separator; CheckDemoThirtys reads fields 0 and 2 of it.
                    Dim nwritefile As String = Ldia + "1mxm1" + "E" & numDays & "1mxm1" + seque.CodificarSHA512(nkey2) & "1mxm1" + Ldia + "1mxm11mxm1" + Ldia + "1mxm1"
                    Dim encryptedData As Byte() = EncryptStringToBytes(nwritefile, NkeyOwn(1))
                    Dim base64String As String = Convert.ToBase64String(encryptedData)
                    ' BinaryWriter writes the length as a 4-byte Int32 before the UTF-8 Base64
                    ' bytes, matching the ReadInt32 in ObtenerDatosDescifrados.
                    binaryWriter.Write(base64String.Length)
                    binaryWriter.Write(Encoding.UTF8.GetBytes(base64String))
                End Using
            End Using
            Return CheckDemoThirtys(nkey2)
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Decides the license state at start-up from the local file and may confirm it remotely. It
    ''' sets Ltrue for a license, LdemoX for demo state, and returns whether the product may be
    ''' administered. charIn comes from ObtenerDatosLIcenciaMIento: [0] expiry, [2] days left, [3]
    ''' expired flag, [4] and [5] license and certificate ids, [7] vtrue, [8] always 1.
    ''' </summary>
    Friend Function YesIniciarParamDataD3All(Rifavalidar As String, NovalidarRemote As Boolean) As Boolean
        LdemoX = 0
        Ltrue = 0
        Dim linsdiasU As Integer = 0
        Dim licstrings As String = ObtenerDatosLIcenciaMIento(Rifavalidar)
        Dim charIn As String() = Split(licstrings, "|")
        ' A missing or unreadable license gives a single empty field, so only the demo check runs.
        ' It sets LdemoX, but the function still returns False.
        If UBound(charIn) < 5 Then
            CheckDemoThirtys(Rifavalidar)
            Return False
        End If
        Dim VieneSiValidar As Boolean = False
        Try
            linsdiasU = Val(charIn(2))
            If Val(charIn(8)) = 1 Then
                If Val(charIn(3)) = 1 Then
                    MsgBox("¡Su licenciamiento esta vencido!", MsgBoxStyle.Exclamation, "Vencimiento del Producto")
                    ' An expired license still continues within 15 days of expiry: -10 goes on,
                    ' -16 returns False.
                    If linsdiasU < -15 Then
                        MsgBox("¡Su licenciamiento esta vencido desde hace " & Math.Abs(linsdiasU) & " días!", MsgBoxStyle.Exclamation, "Recuerde renovar su licencia")
                        Return False
                    End If
                Else
                    ' Under 16 days left, a reminder is shown; 0 shows the due-today message.
                    If linsdiasU < 16 Then
                        If linsdiasU = 0 Then
                            MsgBox("¡Su licenciamiento se vence Hoy!", MsgBoxStyle.Exclamation, "Debe renovar su licencia")
                        Else
                            MsgBox("¡Su licenciamiento se vence en " & linsdiasU & " días!", MsgBoxStyle.Exclamation, "Recuerde renovar su licencia")
                        End If
                    End If
                End If
                If Val(charIn(7)) = 1 Then
                    Ltrue = 1
                Else
                    LdemoX = 2
                End If
            End If
            Dim vaNministrar As Boolean = False
            If Ltrue Or LdemoX = 2 Then
                ' A remote check happens only when it is allowed, the network is available and the
                ' ping answers; ping exceptions just skip the check, and vaNministrar stays True
                ' from the local state.
                If Not NovalidarRemote Then
                    ' Check if you are connected to internet.
                    If My.Computer.Network.IsAvailable Then
                        Try
                            If My.Computer.Network.Ping("api.vendor.example", 1000) Then
                                VieneSiValidar = True
                            End If
                        Catch ex As Exception
                        End Try

                    End If
                End If
                vaNministrar = True
            Else
                CheckDemoThirtys(Rifavalidar)
            End If
            If VieneSiValidar Then
                Dim hardc As String = GetHardCode()
                Dim Micodefast As String = hardc + "22"
                Dim ipoficial As String = GetIpLocal()
                If ipoficial = "" Then ipoficial = "Desconocido"
                Dim ncuring As Byte = 1
                ' castId 1 routes to validate/. The hardware code is sent as complement and
                ' harddrivecode, and the same code plus "22" goes as macedquipo.
                Dim elcallin As String = PrepararDataAndEnviar(ncuring, 0, 0, hardc, charIn(4), charIn(5), RifEmpresa.ToString, NombreEmpresa.ToString, MyCodeCountry,
                                            "Validar", "Validar", DirEmpresa.ToString, TelEmpresa.ToString, "", ipoficial, hardc, "1.0.17", Micodefast)
                Dim resplen As String() = Split(elcallin, "|")
                If StrComp(resplen(0), "201") = 0 Then
                    ' A 1 in field 6 promotes a demo install to licensed for this run.
                    If Val(resplen(6)) = 1 And Not Ltrue Then
                        Ltrue = 1
                        LdemoX = 0
                    End If
                    ' Field 4 of the reply is compared with the local expiry date; if they differ,
                    ' the license file is rewritten with the server's value.
                    CompareFechasTofix(resplen(4), charIn(0), Val(resplen(6)), charIn(4), charIn(5))

                    vaNministrar = True
                    sayjello()
                Else
                    ' On failure, field 1 is the error number and field 2 the message.
                    vaNministrar = ItsInterpretationAction(Val(resplen(1)), resplen(2))
                End If

            End If
            Return vaNministrar

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Rewrites the license file only when both values parse as dates and differ. It returns False
    ''' when they are equal or either one fails to parse, otherwise the result of the write.
    ''' </summary>
    Private Function CompareFechasTofix(ndato1 As String, ndato2 As String, nplanton As Byte, nlico As String, ncertifo As String) As Boolean
        If Not IsDate(ndato1) Then Return False
        If Not IsDate(ndato2) Then Return False
        Dim dtpara As Date = CDate(ndato1)
        Dim apara2 As Date = CDate(ndato2)
        Dim elresult As Boolean = False
        If dtpara <> apara2 Then
            elresult = Remarcar(ndato1, nplanton, nlico, ncertifo)
        End If
        Return elresult
    End Function
    Private Function Remarcar(ndato1 As String, nplanton As Byte, nlico As String, ncertifo As String) As Boolean
        ' Writes the license file for the current company with nkey3 set to 0, the date from
        ' main.LblFecaja.Text, and the plan flag, license id and certificate id.
        Return MakeaFileDone(ndato1, RifEmpresa.ToString, 0, main.LblFecaja.Text, nplanton, nlico, ncertifo)
    End Function
    Private Function NrutaLOc(nkey2 As String) As String
        Dim seque As New Correo
        Dim nsub As String = "msParamDataISO"
        Dim publicAppDataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
        Dim APPFOLDER As String = System.IO.Path.Combine(publicAppDataPath, nsub)
        If Not My.Computer.FileSystem.DirectoryExists(APPFOLDER) Then My.Computer.FileSystem.CreateDirectory(APPFOLDER)
        ' GetHardCode is part of the hashed name, so a change in GetDDsrn moves the path, and the
        ' existing license file is then no longer found and reads as empty.
        Dim filePath As String = System.IO.Path.Combine(APPFOLDER, seque.ObtenerHashSHA256("g" + GetHardCode() + "25" + nkey2 + "GiG") + ".dll")
        Return filePath
    End Function
    ''' <summary>
    ''' Callers pass 0 for the license file key and 1 for the demo file key; any value other than 0
    ''' selects the demo key.
    ''' </summary>
    Private Function NkeyOwn(nrtipeKey As String) As String
        If nrtipeKey = 0 Then
            Return "<file-key-0>"
        Else
            Return "<file-key-1>"
        End If
    End Function

    ''' <summary>
    ''' Writes the license file, replacing any existing one, with fields: [0] nkey1 as YYYYmiMMmiDD
    ''' (empty if it is not a date), [1] hash of nkey2, [2] hash of nkey3, [3] today, [4] nkey4, [5]
    ''' hash of nkey5, [6] nkey6, [7] nkey7. An empty [0] later makes ObtenerDatosLIcenciaMIento
    ''' return "".
    ''' </summary>
    Friend Function MakeaFileDone(nkey1 As String, nkey2 As String, nkey3 As String, nkey4 As String, nkey5 As String, nkey6 As String, nkey7 As String) As Boolean
        Dim seque As New Correo
        Dim filePath As String = NrutaLOc(nkey2)
        Try
            Using fileStream As New FileStream(filePath, FileMode.Create, FileAccess.Write)
                Using binaryWriter As New BinaryWriter(fileStream)
                    Dim hoy As Date = Today.Date
                    Dim Ldia As String = CStr(Today.Year) + "mi" + Format(Today.Month, "00") + "mi" + Format(Today.Day, "00")
                    Dim ndayt As String = ""
                    If IsDate(nkey1) Then
                        Dim revisaf As Date = CDate(nkey1)
                        ndayt = CStr(revisaf.Year) + "mi" + Format(revisaf.Month, "00") + "mi" + Format(revisaf.Day, "00")
                    End If
                    Dim nwritefile As String = ndayt + "1mxm1" + seque.CodificarSHA512(nkey2) & "1mxm1" + seque.CodificarSHA512(nkey3) & "1mxm1" + Ldia + "1mxm1" + nkey4 + "1mxm1" + seque.CodificarSHA512(nkey5) + "1mxm1" + nkey6 + "1mxm1" + nkey7 + "1mxm1"
                    Dim encryptedData As Byte() = EncryptStringToBytes(nwritefile, NkeyOwn(0))
                    Dim base64String As String = Convert.ToBase64String(encryptedData)
                    binaryWriter.Write(base64String.Length)
                    binaryWriter.Write(Encoding.UTF8.GetBytes(base64String))
                End Using
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Derives the AES key and IV from one Rfc2898DeriveBytes stream with a fixed salt: the first
    ''' 32 bytes are the key and the next 16 the IV. The same key string therefore always yields the
    ''' same pair, and DecryptStringFromBytes must draw them in the same order.
    ''' </summary>
    Private Function EncryptStringToBytes(ByVal plainText As String, ByVal key As String) As Byte()
        Using aes As Aes = Aes.Create()
            Dim pdb As New Rfc2898DeriveBytes(key, Encoding.ASCII.GetBytes("<salt-placeholder>"))
            aes.Key = pdb.GetBytes(32)
            aes.IV = pdb.GetBytes(16)
            Using ms As New MemoryStream()
                Using cs As New CryptoStream(ms, aes.CreateEncryptor(),
                  CryptoStreamMode.Write)
                    Dim plainTextBytes As Byte() = Encoding.UTF8.GetBytes(plainText)
                    cs.Write(plainTextBytes, 0, plainTextBytes.Length)
                    ' FlushFinalBlock writes the last padded block; reading the MemoryStream
                    ' before it would lose the tail of the ciphertext.
                    cs.FlushFinalBlock()
                    Return ms.ToArray()
                End Using
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Reads a 4-byte length and then that many UTF-8 Base64 bytes, then decodes and decrypts them.
    ''' Any failure, such as a missing file, bad Base64 or a wrong key causing a padding error,
    ''' returns String.Empty.
    ''' </summary>
    Friend Function ObtenerDatosDescifrados(rutaArchivo As String, claveCifrado As String) As String
        Dim Ladata As String
        Try
            Using originalFileStream As New FileStream(rutaArchivo, FileMode.Open, FileAccess.Read)
                Using binaryReader As New BinaryReader(originalFileStream)
                    Dim base64StringLength As Integer = binaryReader.ReadInt32()
                    Dim base64StringBytes(base64StringLength - 1) As Byte
                    binaryReader.Read(base64StringBytes, 0, base64StringLength)
                    Dim base64String As String = Encoding.UTF8.GetString(base64StringBytes)
                    Dim encryptedData As Byte() = Convert.FromBase64String(base64String)
                    Dim decryptedData As String = DecryptStringFromBytes(encryptedData, claveCifrado)
                    Ladata = decryptedData
                End Using
            End Using
            Return Ladata
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Mirrors EncryptStringToBytes with the same derivation order, salt and default AES settings;
    ''' the StreamReader decodes UTF-8 to match the encrypted bytes.
    ''' </summary>
    Private Function DecryptStringFromBytes(ByVal cipherTextBytes As Byte(), ByVal key As String) As String
        Using aes As Aes = Aes.Create()
            Dim pdb As New Rfc2898DeriveBytes(key, Encoding.ASCII.GetBytes("<salt-placeholder>"))
            aes.Key = pdb.GetBytes(32)
            aes.IV = pdb.GetBytes(16)
            Using ms As New MemoryStream(cipherTextBytes)
                Using cs As New CryptoStream(ms, aes.CreateDecryptor(),
                    CryptoStreamMode.Read)
                    Using sr As New StreamReader(cs)
                        Return sr.ReadToEnd()
                    End Using
                End Using
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Deletes the demo file and then the license file, and returns True when the license file was
    ''' removed. If the license file is already missing, it returns False at once and the demo file
    ''' is left in place.
    ''' </summary>
    Friend Function DeleteActMain(nkey2 As String) As Boolean
        Dim seque As New Correo
        Dim filePath As String = NrutaLOc(nkey2)
        If Not My.Computer.FileSystem.FileExists(filePath) Then Return False
        Dim psicolegenommella As Boolean = False
        Try
            psicolegenommella = DeleteDemThirtyMain(nkey2)
            If My.Computer.FileSystem.FileExists(filePath) Then
                My.Computer.FileSystem.DeleteFile(filePath)
                psicolegenommella = True
            End If
            Return psicolegenommella
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns True only when the demo file existed and was deleted.
    ''' </summary>
    Private Function DeleteDemThirtyMain(nkey2 As String) As Boolean
        Dim seque As New Correo
        Dim filePath As String = NrutaThirtyLOc(nkey2)
        If Not My.Computer.FileSystem.FileExists(filePath) Then Return False
        Dim psicolegenommella As Boolean = False
        Try
            If My.Computer.FileSystem.FileExists(filePath) Then
                My.Computer.FileSystem.DeleteFile(filePath)
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns ten pipe fields: expiry date|today|days
    ''' left|expired|[6]|[7]|Lictrue|vtrue|midemo|GetHardCode(). It returns "" when the file is
    ''' missing, cannot be decrypted, has no separator, holds another company's hash at [1], or has
    ''' a malformed date, and also on any exception, including short field lists.
    ''' </summary>
    Friend Function ObtenerDatosLIcenciaMIento(nkey2 As String) As String
        Dim seque As New Correo
        Dim filePath As String = NrutaLOc(nkey2)
        ' Verificar si el archivo existe
        If Not My.Computer.FileSystem.FileExists(filePath) Then
            Return String.Empty
        End If
        ' Leer y descifrar el contenido del archivo
        Dim dataofile As String = ObtenerDatosDescifrados(filePath, NkeyOwn(0))
        If dataofile = "" Then Return String.Empty
        Dim LallistaToRet As String = ""
        Try
            Dim douser() As String = Split(dataofile, "1mxm1")
            If UBound(douser) = 0 Then Return ""
            Dim nkeyStr As String = seque.CodificarSHA512(nkey2)
            If StrComp(nkeyStr, douser(1)) <> 0 Then Return LallistaToRet
            Dim revisaf() As String = Split(douser(0), "mi")
            If UBound(revisaf) <= 1 Then Return LallistaToRet
            Dim hoy As Date = Today.Date
            Dim Ldia = CDate(revisaf(0) + "-" + revisaf(1) + "-" + revisaf(2))
            Dim fecact As Date = CDate(Format(Ldia.Year, "0000") & "-" & Format(Ldia.Month, "00") & "-" & Format(Ldia.Day, "00"))
            Dim f1 As Date = CDate(Format(hoy.Year, "0000") & "-" & Format(hoy.Month, "00") & "-" & Format(hoy.Day, "00"))
            ' Days left are positive before expiry: an expiry 10 days ahead gives 10; one 3 days
            ' past gives -3 and sets nvencida.
            Dim NDAYDIFF As Integer = DateDiff(DateInterval.Day, f1, fecact)
            Dim Lictrue As Byte = 0
            Dim vtrue As Byte = 1
            Dim midemo As Byte = 1
            Dim nvencida As Byte = 0
            ' When expired, Lictrue stays 0 and vtrue stays 1. Otherwise fields [5] and [2] are
            ' compared with CodificarSHA512(1): if [5] does not match, vtrue becomes 0 and Lictrue
            ' 1; if both match, Lictrue is 1.
            If f1 > fecact Then
                nvencida = 1
            Else
                Dim keysecur As String = seque.CodificarSHA512(1)
                If StrComp(keysecur, douser(5)) = 0 Then
                    If StrComp(keysecur, douser(2)) = 0 Then
                        Lictrue = 1
                    End If
                Else
                    vtrue = 0
                    Lictrue = 1
                End If
            End If
            ' The dates are rendered in the current culture's format, and CompareFechasTofix
            ' parses them back with IsDate and CDate in that same culture.
            LallistaToRet = fecact & "|" & f1 & "|" & NDAYDIFF & "|" & nvencida & "|" & douser(6) & "|" & douser(7) & "|" & Lictrue & "|" & vtrue & "|" & midemo & "|" & GetHardCode()
            Return LallistaToRet
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Class
