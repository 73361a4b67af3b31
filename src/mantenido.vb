Imports System.Net
Imports System.Net.Mail
Imports System.Security.Cryptography

Public Class mantenido
    ''' <summary>
    ''' Plain alphabet for EncriptarCaracter: a character's index here picks its substitute in
    ''' Patron_encripta, and characters absent from it pass through unchanged.
    ''' </summary>
    Private patron_busqueda As String = "ABCDEFGHIJKLMNÑOPQRSTVWXYZabcdefghijklmnñopqrstvwxyz1234567890! Ü\#"
    Private Patron_encripta As String = "S4BjDkfEMF6GWOH7RIJKCALNÑ2PQTV1XYZia8bc0deg9hlmn3ñop5qrstvwzxy£Éçãø"
    ''' <summary>
    ''' Sends one plain message over SMTP using the settings line from Open_Correo. The line is
    ''' split on "¦" into sender, server, port, user, password and an optional saved recipient at
    ''' index 5, which replaces para when usarDestinoGuardado is True.
    ''' </summary>
    Public Function Enviar_correo(para As String, asunto As String, ccuerpo As String, Optional ByVal usarDestinoGuardado As Boolean = False, Optional ByVal adjunto As String = Nothing) As Boolean

        Dim De As String
        Dim serv As String
        Dim puert As Integer
        Dim mau As String
        Dim pss As String

        Dim decorreo As String = Open_Correo()
        ' In VB an empty string equals Nothing, so both a failed read and an empty settings line
        ' fall back to the built-in sender and server on port 25 with blank credentials.
        If decorreo = Nothing Then
            De = "miservicio@correo.example"
            serv = "mail.cantv.net"
            puert = 25
            mau = ""
            pss = ""
        Else

            Dim arrSplitstr() As String
            arrSplitstr = Split(decorreo, "¦")

            De = arrSplitstr(0)
            serv = arrSplitstr(1)
            ' The split runs before the Try, so the line must hold at least five fields (six with
            ' usarDestinoGuardado) and a numeric port, or the error reaches the caller instead of
            ' Errores_locales.
            puert = CInt(arrSplitstr(2))
            mau = arrSplitstr(3)
            pss = arrSplitstr(4)
            If usarDestinoGuardado = True Then para = arrSplitstr(5)

        End If

        Try

            Dim adjun As Net.Mail.Attachment

            Using correo As New MailMessage(De, para, asunto, ccuerpo)
                ' The same Nothing comparison means an empty path sends no attachment.
                If adjunto <> Nothing Then
                    adjun = New Net.Mail.Attachment(adjunto)
                    correo.Attachments.Add(adjun)
                End If

                ' The Using blocks dispose the client and the message, and disposing the message
                ' also releases the attachment's file.
                Using smtp As New SmtpClient(serv, puert)
                    smtp.UseDefaultCredentials = False
                    smtp.Credentials = New Net.NetworkCredential(mau, pss)
                    smtp.Send(correo)
                End Using
            End Using

            Return True

        Catch ex As Exception

            Errores_locales(Err.Number, ex.Message, "Al enviar correo electronico")
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Sends a fixed test message with a fixed attachment through a fixed host. The result is
    ''' assigned to the function name, so it is returned after correo is disposed.
    ''' </summary>
    Friend Function email2() As Boolean

        Dim correo As New Net.Mail.MailMessage()

        correo.From = New Net.Mail.MailAddress("mailorigen@hotmail.com")
        correo.To.Add("maildestino@hotmail.com")
        correo.Subject = "Asunto prueba"
        correo.Body = "Hola mundo!"
        correo.IsBodyHtml = False 'permite poner codigo html en el body del correo
        correo.Priority = Net.Mail.MailPriority.Normal

        Dim adjunto As New Net.Mail.Attachment("adjunto.txt")
        correo.Attachments.Add(adjunto)

        Dim smtp As New Net.Mail.SmtpClient()
        smtp.Host = "mail.hotmail.com"

        Try
            smtp.Send(correo) 'Enviamos el mensaje
            email2 = True
        Catch ex As Exception
            Errores_locales(Err.Number, ex.Message, "Al enviar correo electronico")
            email2 = False
        End Try
        correo.Dispose()

    End Function
    ''' <summary>
    ''' Overwrites smail1.dbf with one line, "Ü" followed by what_save, which is the settings string
    ''' that Enviar_correo later splits.
    ''' </summary>
    Friend Function Save_Correo(ByVal what_save As String) As Boolean

        Try
            FileOpen(1, RutaMain.ToString & Empfolder & "data\smail1.dbf", OpenMode.Output)
            PrintLine(1, "Ü" & what_save)
            FileClose(1)
            Return True
        Catch ex As Exception
            Errores_locales(Err.Number, ex.Message, "Guardando configuración de mail")
            FileClose(1)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Reads smail1.dbf and keeps only the last line, minus its first character (the prefix
    ''' Save_Correo adds). Returns Nothing on any file error and "" for an empty file.
    ''' </summary>
    Friend Function Open_Correo() As String
        Dim ldato As String = ""
        Try
            FileOpen(1, RutaMain.ToString & Empfolder & "data\smail1.dbf", OpenMode.Input)
            Do Until EOF(1)
                ldato = Mid(LineInput(1), 2)
            Loop
            FileClose(1)
            Return ldato
        Catch ex As Exception
            FileClose(1)
            Return Nothing
        End Try

    End Function
#Region "Encriptado de Password"
    ''' <summary>
    ''' Substitutes each character by position, with a shift of the string length plus the
    ''' character's index. The same letter therefore encrypts differently across positions and
    ''' across strings of different length.
    ''' </summary>
    Public Function EncriptarCadena(ByVal cadena As String) As String
        Dim idx As Integer
        Dim ret As String = ""

        For idx = 0 To cadena.Length - 1
            ret = ret & EncriptarCaracter(cadena.Substring(idx, 1), cadena.Length, idx)
        Next

        Return ret
    End Function
    Private Function EncriptarCaracter(ByVal caracter As Char, ByVal variable As Integer, ByVal a_indice As Integer) As String
        Dim nrotran As Integer
        Dim ret As String = ""

        Dim idx As Integer = patron_busqueda.IndexOf(caracter)


        If idx <> -1 Then

            ' For example, a character at alphabet index 3, in a 5-character string at position 1,
            ' shifts to (3 + 5 + 1) Mod length, which is position 9 of Patron_encripta when the
            ' alphabet is longer than 9.
            nrotran = (idx + variable + a_indice) Mod patron_busqueda.Length
            Return Patron_encripta.Substring(nrotran, 1)
        Else
            Return caracter
        End If
    End Function
    ''' <summary>
    ''' Reverses EncriptarCadena with the same length and position shift. Each character maps to
    ''' exactly one character, so the string length is unchanged and the shift matches.
    ''' </summary>
    Public Function DesEncriptarCadena(ByVal cadena As String) As String
        Dim idx As Integer
        Dim ret As String = ""

        For idx = 0 To cadena.Length - 1
            ret = ret & DesEncriptarCaracter(cadena.Substring(idx, 1), cadena.Length, idx)
        Next

        Return ret
    End Function
    Private Function DesEncriptarCaracter(ByVal caracter As Char, ByVal variable As Integer, ByVal a_indice As Integer) As String
        Dim nrotran As Integer

        Dim idx As Integer = Patron_encripta.IndexOf(caracter)

        If idx <> -1 Then
            ' VB Mod keeps the sign of the dividend, so a non-positive difference stays negative,
            ' and adding the alphabet length brings it back into range. For example, index 2 minus
            ' a shift of 6 gives -4, which becomes the length minus 4.
            If (idx - variable - a_indice) > 0 Then
                nrotran = (idx - variable - a_indice) Mod Patron_encripta.Length
            Else
                nrotran = patron_busqueda.Length + (idx - variable - a_indice) Mod Patron_encripta.Length
            End If
            ' The final Mod folds a result equal to the length, as from a zero difference, back to
            ' 0.
            nrotran = nrotran Mod Patron_encripta.Length

            Return patron_busqueda.Substring(nrotran, 1)
        Else
            Return caracter
        End If
    End Function
#End Region
End Class
