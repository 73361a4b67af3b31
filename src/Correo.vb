Imports System.Text
Imports System.Net
Imports System.Net.Mime
Imports System.Net.Mail
Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography

''' <summary>
''' Sends mail using settings kept by Save_Correo and read back by Open_Correo, and holds the
''' character-substitution and hashing helpers. Every file helper here uses VB file number 1, so
''' their calls must not overlap.
''' </summary>
Public Class Correo
    ''' <summary>
    ''' Lookup table for plain characters: a character's index here is shifted and then used as an
    ''' index into Patron_encripta. Characters not in this table pass through unchanged.
    ''' </summary>
    Private patron_busqueda As String = "ABCDEFGHIJKLMNÑOPQRSTVWXYZabcdefghijklmnñopqrstvwxyz1234567890! Ü\#"
    Private Patron_encripta As String = "S4BjDkfEMF6GWOH7RIJKCALNÑ2PQTV1XYZia8bc0deg9hlmn3ñop5qrstvwzxy£Éçãø"

    ''' <summary>
    ''' Returns True only when SmtpClient.Send completes. Any failure in building or sending the
    ''' message is passed to Errores_locales and returns False.
    ''' </summary>
    Public Function Enviar_correo(para As String, asunto As String, ccuerpo As String, adjunto As String, Optional msgoculto As String = "") As Boolean
        Dim f_desde As String
        Dim servidor As String
        Dim puerto As Integer
        Dim miuser As String
        Dim clave As String
        Dim dat As String
        Dim MyMailMessage As MailMessage
        Dim secure As Short
        ' If no settings line can be read, Open_Correo returns Nothing, which compares equal to
        ' vbNullString here, so the built-in defaults are used.
        dat = Open_Correo()
        If dat = vbNullString Then
            f_desde = "miprograma@correo.example"
            servidor = "smtp.gmail.com"
            puerto = 587
            miuser = ""
            clave = ""
            secure = 0
        Else
            Dim mdat() As String
            ' The stored line is split on "|" as sender, server, port, user, password, default
            ' recipient and secure flag. Appending "|1" guarantees a seventh element, so a
            ' six-field line still gets a secure flag of 1.
            mdat = Split(dat & "|" & 1, "|")
            f_desde = mdat(0)
            servidor = mdat(1)
            puerto = mdat(2)
            miuser = mdat(3)
            clave = mdat(4)
            ' An empty recipient falls back to the stored default recipient. This only happens
            ' when settings were read.
            If para = "" Then
                para = mdat(5)
            End If
            secure = Val(mdat(6))
        End If
        para = Replace(para, " ", "")
        para = Replace(para, ";", ",")
        msgoculto = Replace(msgoculto, " ", "")
        msgoculto = Replace(msgoculto, ";", ",")

        ' Appends the contents of Servicios\1.php to the body. loadMail returns "" if that file
        ' cannot be read, so a missing file only drops this part of the body.
        ccuerpo = ccuerpo & loadMail(RutaMain.ToString & Empfolder & "Servicios\", 1)
        '-------------------------------------------------
        Try
            MyMailMessage = New MailMessage(f_desde, para, asunto, ccuerpo)
            MyMailMessage.Bcc.Clear()
            MyMailMessage.IsBodyHtml = True
            If msgoculto <> "" Then
                MyMailMessage.Bcc.Add(msgoculto)
            End If

            ' The attachment path is opened here, so a missing file throws into the Catch and the
            ' message is not sent.
            If Not adjunto = vbNullString Then
                Dim attachment As New System.Net.Mail.Attachment(adjunto)
                MyMailMessage.Attachments.Add(attachment)
            End If
            Using smtp As New System.Net.Mail.SmtpClient(servidor, puerto)
                smtp.EnableSsl = secure
                smtp.Credentials = New NetworkCredential(miuser, clave)
                smtp.Send(MyMailMessage)
            End Using
            Enviar_correo = True
        Catch ex As Exception
            Errores_locales(Err.Number, ex.Message, "Al enviar correo electronico")
            Enviar_correo = False
        Finally
            ' Releases the message and its attachment so the same file can be written and sent again.
            If MyMailMessage IsNot Nothing Then MyMailMessage.Attachments.Dispose() : MyMailMessage.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Overwrites smail1.dbf with a single line. Chr(220) is written first as a marker character
    ''' that Open_Correo strips with Mid(..., 2).
    ''' </summary>
    Friend Function Save_Correo(what_save As String) As Boolean
        Try
            FileOpen(1, RutaMain.ToString & Empfolder & "Data\smail1.dbf", OpenMode.Output)
            PrintLine(1, Chr(220) & what_save)
            FileClose(1)
            Return True

        Catch ex As Exception
            Errores_locales(Err.Number, ex.Message, "Guardando configuración de mail")
            FileClose(1)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the last line of smail1.dbf without its first character. It returns Nothing when the
    ''' file cannot be opened or read.
    ''' </summary>
    Friend Function Open_Correo() As String
        Dim ldato As String = ""
        Try
            FileOpen(1, RutaMain.ToString & Empfolder & "Data\smail1.dbf", OpenMode.Input)
            While Not EOF(1)
                ldato = Mid(LineInput(1), 2)
            End While
            FileClose(1)
            Return ldato

        Catch ex As Exception
            FileClose(1)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads eruta &amp; state &amp; ".php" and joins its lines. LineInput drops line breaks, so
    ''' lines are concatenated with no separator.
    ''' </summary>
    Friend Function loadMail(eruta As String, state As Integer) As String
        Dim data_M As New System.Text.StringBuilder
        data_M.Length = 0
        Try
            FileOpen(1, eruta & state & ".php", OpenMode.Input)
            While Not EOF(1)
                data_M.Append(LineInput(1))
            End While
            FileClose(1)
            Return data_M.ToString
        Catch ex As Exception
            FileClose(1)
            Return ""
        Finally
            FileClose(1)
        End Try
    End Function
    ''' <summary>
    ''' Writes efdata to the same eruta &amp; state &amp; ".php" name that loadMail reads, replacing
    ''' any earlier content. With state 1 under Servicios\, this is the text Enviar_correo appends
    ''' to every body.
    ''' </summary>
    Friend Function Made_php_Conf(eruta As String, state As Integer, efdata As String) As Boolean
        Try
            FileOpen(1, eruta & state & ".php", OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
            PrintLine(1, efdata)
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
    ''' Encodes one character at a time. Each shift depends on the whole string's length and the
    ''' character's position, so the same character encodes differently in different places.
    ''' </summary>
    Friend Function EncriptarCadena(cadena As String) As String
        Dim Indice As Integer
        Dim Resultado As String = ""

        For Indice = 0 To cadena.Length - 1
            Resultado &= EncriptarCaracter(cadena.Substring(Indice, 1), cadena.Length, Indice)
        Next
        Return Resultado
    End Function
    Private Function EncriptarCaracter(caracter As Char, variable As Integer, a_indice As Integer) As String
        Dim caracter_busca As String
        Dim Posicion As Integer
        Dim Resultado As String = ""

        caracter_busca = patron_busqueda.IndexOf(caracter)

        If caracter_busca = -1 Then   'Sino lo encuentra, retorna el mismo caracter.
            Return caracter
        End If

        ' New index = (plain index + string length + position) Mod search-table length. For
        ' example, index 3 in a 5-character string at position 2 gives (3+5+2) Mod 67 = 10, and
        ' character 10 of Patron_encripta is returned.
        Posicion = (patron_busqueda.IndexOf(caracter) + variable + a_indice) Mod patron_busqueda.Length
        Return Patron_encripta.Substring(Posicion, 1)
    End Function
    ''' <summary>
    ''' Reverses EncriptarCadena. The length passed is that of the encoded string, which equals the
    ''' original length because each character maps to exactly one character.
    ''' </summary>
    Friend Function DesEncriptarCadena(cadena As String) As String
        Dim Indice As Integer
        Dim Resultado As String = ""
        If cadena = "" Then Return ""
        For Indice = 0 To cadena.Length - 1
            Resultado &= DesEncriptarCaracter(cadena.Substring(Indice, 1), cadena.Length, Indice)
        Next

        Return Resultado
    End Function
    Private Function DesEncriptarCaracter(caracter As Char, variable As Integer, a_indice As Integer) As String
        Dim caracter_busca As String
        Dim Posicion As Integer
        Dim Resultado As String = ""

        caracter_busca = Patron_encripta.IndexOf(caracter)

        If caracter_busca = -1 Then   'Sino lo encuentra, retorna el mismo caracter.
            Return caracter
        End If

        ' A positive difference is used directly. Zero or negative differences are wrapped by
        ' adding the search table's length; VB Mod keeps the sign, so -3 Mod n is -3, and 67 + -3
        ' gives 64.
        If (Patron_encripta.IndexOf(caracter) - variable - a_indice) > 0 Then
            Posicion = (Patron_encripta.IndexOf(caracter) - variable - a_indice) Mod Patron_encripta.Length
        Else
            Posicion = patron_busqueda.Length + (Patron_encripta.IndexOf(caracter) - variable - a_indice) Mod Patron_encripta.Length
        End If

        ' Keeps the final index inside the table bounds after the wrap step.
        Posicion = Posicion Mod Patron_encripta.Length

        Return patron_busqueda.Substring(Posicion, 1)
    End Function
    Friend Function GenerarMD5(sCadena As String) As String
        Dim Hash As String = ""

        Dim MD5 As New System.Security.Cryptography.MD5CryptoServiceProvider()

        Dim ByteSource() As Byte
        Dim Byte_Hash() As Byte
        ByteSource = System.Text.Encoding.UTF8.GetBytes(sCadena)
        Byte_Hash = MD5.ComputeHash(ByteSource)

        MD5.Clear()

        Dim Indice As Integer
        For Indice = 0 To Byte_Hash.Length - 1
            ' ToString("x") gives a single digit for bytes below 16, so PadLeft restores two
            ' digits (0x0A becomes "0a"). The result is 32 lowercase hex characters.
            Hash = Hash & Byte_Hash(Indice).ToString("x").PadLeft(2, "0")
        Next

        Return Hash
    End Function

    ''' <summary>
    ''' Hashes the UTF-8 bytes and returns 128 lowercase hex characters. ObtenerHashSHA256 does the
    ''' same with SHA-256 and returns 64.
    ''' </summary>
    Friend Function CodificarSHA512(ByVal input As String) As String
        Using sha512Hash As SHA512 = SHA512.Create()
            Dim byteArray() As Byte = System.Text.Encoding.UTF8.GetBytes(input)
            Dim hashValue As Byte() = sha512Hash.ComputeHash(byteArray)
            Dim stringBuilder As New StringBuilder()
            For Each b As Byte In hashValue
                stringBuilder.Append(b.ToString("x2"))
            Next
            Return stringBuilder.ToString()
        End Using
    End Function
    Public Function ObtenerHashSHA256(ByVal textoPlano As String) As String
        Using sha256Hash As SHA256 = SHA256.Create()
            Dim byteArray() As Byte = System.Text.Encoding.UTF8.GetBytes(textoPlano)
            Dim hashValue As Byte() = sha256Hash.ComputeHash(byteArray)
            Dim stringBuilder As New StringBuilder()
            For Each b As Byte In hashValue
                stringBuilder.Append(b.ToString("x2"))
            Next
            Return stringBuilder.ToString()
        End Using
    End Function
    ''' <summary>
    ''' Encrypts a file with AES using the caller's key and IV. A key of invalid size, an unreadable
    ''' source or an unwritable target is caught and returns False. The output file is created or
    ''' overwritten.
    ''' </summary>
    Friend Shared Function SoftKeepFileMade(rutaArchivoOriginal As String, rutaArchivoCifrado As String, clave As Byte(), iv As Byte()) As Boolean
        Try
            Using aesAlg As Aes = Aes.Create()
                aesAlg.Key = clave
                aesAlg.IV = iv

                ' Crear el encriptador
                Dim encryptor As ICryptoTransform = aesAlg.CreateEncryptor(aesAlg.Key, aesAlg.IV)

                Using archivoOriginalStream As New FileStream(rutaArchivoOriginal, FileMode.Open, FileAccess.Read)
                    Using archivoCifradoStream As New FileStream(rutaArchivoCifrado, FileMode.Create, FileAccess.Write)
                        ' Disposing the CryptoStream writes the final padded block, so the output
                        ' is complete only after this Using ends.
                        Using cryptoStream As New CryptoStream(archivoCifradoStream, encryptor, CryptoStreamMode.Write)
                            ' Copiar el contenido del archivo original al archivo cifrado
                            archivoOriginalStream.CopyTo(cryptoStream)
                        End Using
                    End Using
                End Using
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Needs the same key and IV used by SoftKeepFileMade. A wrong key usually fails with a padding
    ''' error when the CryptoStream is disposed, which returns False. By then the output file has
    ''' already been created or truncated.
    ''' </summary>
    Friend Shared Function SoftKeepFileDes(rutaArchivoCifrado As String, rutaArchivoDescifrado As String, clave As Byte(), iv As Byte()) As Boolean
        Try
            Using aesAlg As Aes = Aes.Create()
                aesAlg.Key = clave
                aesAlg.IV = iv

                ' Crear el desencriptador
                Dim decryptor As ICryptoTransform = aesAlg.CreateDecryptor(aesAlg.Key, aesAlg.IV)

                Using archivoCifradoStream As New FileStream(rutaArchivoCifrado, FileMode.Open, FileAccess.Read)
                    Using archivoDescifradoStream As New FileStream(rutaArchivoDescifrado, FileMode.Create, FileAccess.Write)
                        Using cryptoStream As New CryptoStream(archivoDescifradoStream, decryptor, CryptoStreamMode.Write)
                            ' Copiar el contenido del archivo cifrado al archivo descifrado
                            archivoCifradoStream.CopyTo(cryptoStream)
                        End Using
                    End Using
                End Using
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
