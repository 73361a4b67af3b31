''' <summary>
''' Shows the about dialog. On load it fills the product name and version labels, then asks a
''' parameter object for the licence record of the current company ID. It writes either the licence
''' details or an unregistered notice into the text box.
''' </summary>
Public Class about


    Private Sub about_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Inicia_lista()
    End Sub
    Private Sub Inicia_lista()
        tldesing.Clear()

        tldesing.Text = "** Licencia de uso comercial Registrada a **" + vbCrLf
        lproducto.Text = SoftName
        lblversion.Text = "Versión: " & localVert

        Dim objparam As ParamOnlyDordaBex, vValor() As String, StsLicenciamiento As String, TipLicenciamiento As String
        Try
            objparam = New ParamOnlyDordaBex
            ' The record is a pipe-separated string: fields 0 and 1 are the expiry and activation
            ' dates, 2 the days remaining, 7 the type flag and 8 the status flag.
            vValor = Split(objparam.ObtenerDatosLIcenciaMIento(RifEmpresa.ToString), "|")
            ' UBound above 8 means at least ten fields; five fields give UBound 4 and fall to demo
            ' mode.
            If UBound(vValor) > 8 Then
                StsLicenciamiento = "Licenciamiento Solvente"
                ' Val returns 0 for blank or non-numeric text, so such a flag also shows as
                ' expired.
                If Val(vValor(8)) = 0 Then
                    StsLicenciamiento = "Licenciamiento Vencido"
                End If
                TipLicenciamiento = "Completo"
                If Val(vValor(7)) = 0 Then
                    TipLicenciamiento = "Emprendedor"
                End If

                tldesing.Text += IDPAIS.ToString + " " + RifEmpresa.ToString + vbCrLf
                tldesing.Text += "Licencia Activada el " + FechaFormatedCustomFromYMD(vValor(1)) + vbCrLf
                tldesing.Text += "Se Vence el día: " + FechaFormatedCustomFromYMD(vValor(0)) + vbCrLf
                tldesing.Text += "Días Restantes de Licenciamiento: " + vValor(2) + vbCrLf
                tldesing.Text += "Estatus: " + StsLicenciamiento + vbCrLf
                tldesing.Text += "Tipo de Licenciamiento: " + TipLicenciamiento + vbCrLf
                tldesing.Text += "Licencia por Renovación Anual" + vbCrLf
                tldesing.Text += "Actualizaciones Gratuitas" + vbCrLf
            Else
                tldesing.Text = "** Licencia de uso comercial No Registrada **" + vbCrLf
                tldesing.Text += "Licencia No registrada modo DEMO" + vbCrLf
            End If
        Catch ex As Exception
            tldesing.Text = "** Licencia de uso comercial No Registrada **" + vbCrLf
            tldesing.Text += "Licencia No registrada o en Error" + vbCrLf
        End Try
    End Sub
End Class
