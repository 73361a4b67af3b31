' Closes a repair order from a delivery form by setting its warranty and close dates, then marking
' the linked equipment as delivered. The work runs in order: date check, Legaliza, order update,
' equipment update, equipment refresh and optional notification, then the printed technical
' report. Most input comes from the open ordenes form, which must stay open until the report is
' built.
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms

Public Class entregar
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This compares the text of the two date pickers, so only identical dates stop the close
        ' here.
        If txtgarantia.Text = txtemite.Text Then
            MsgBox("¡La fecha de garantia debe ser mayor a la fecha de Servicio!", vbExclamation, "Falta información")
            txtgarantia.Focus()
        Else
            If Legaliza() = True Then

                If CrearVarios("UPDATE ordenes SET ogarantia ='" & txtgarantia.Text & "', ostatus = true, fechac ='" & txtemite.Text & "' WHERE otempc ='" & Label11.Text & "' ;", 0) = True Then

                    ' Fault and fix texts lose single quotes and are cut to 250 characters before
                    ' escaping; a 300-character fix keeps its first 250.
                    If CrearVarios("UPDATE equipos SET estatus ='ORDEN CERRADA', eulfall ='" & MySqlHelper.EscapeString(Strings.Left(Replace(ordenes.TextBox6.Text, "'", ""), 250)) & "', eulfix = '" & MySqlHelper.EscapeString(Strings.Left(Replace(ordenes.textbox7.Text, "'", ""), 250)) & "', efechaent ='" & txtemite.Text & "', efechawarranty ='" & txtgarantia.Text & "' WHERE equipoid ='" & Val(ordenes.lbledquipo.text) & "' ;", 0) = True Then
                        equipos.FindEquipo(ordenes.lbledquipo.Text, 1)


                        MsgBox("Orden (" & Label11.Text & ") Cerrada", vbInformation, "Orden Cerrada")


                        If equipos.txtemail.Text <> "" Then
                            ' The notification needs both an equipment email and a nonzero client
                            ' id; non-numeric id text gives Val 0.
                            If Val(ordenes.lblidcliente.Text) <> 0 Then ordenes.enviarDatoaInternet(equipos.txtemail.Text)
                        End If


                    Else
                        MsgBox("¡No se pudo cerrar la orden!", vbExclamation, "Debe existir algun problema con el reporte de entrega")
                        ' Reopens the order but leaves fechac set, and Exit Sub skips printing and
                        ' closing the forms.
                        CrearVarios("UPDATE ordenes SET ostatus = false, fechac ='" & txtemite.Text & "' WHERE otempc ='" & Label11.Text & "' ;", 0)
                        Exit Sub
                    End If


                    FindLocalOrden(Label11.Text, 0)
                    Dim Dm As New Impresiones
                    ' The report gets ten tab-separated fields read from the ordenes form, which
                    ' is closed only afterwards.
                    Dm.Informetecnico(InformeModel.ToString, Label11.Text & vbTab & ordenes.lblfecha.Text & vbTab & ordenes.Label7.Text & vbTab & txtgarantia.Text & vbTab & ordenes.lblequipop.Text & vbTab & ordenes.lblserial.Text & vbTab & ordenes.lblidcliente.Text & "-" & ordenes.lblclienten.Text & vbTab & ordenes.TextBox6.Text & vbTab & ordenes.textbox7.Text & vbTab & ordenes.Label12.Text, False)

                    ordenes.Close()
                    Me.Close()
                    Me.Dispose()

                End If

            End If
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' A value of 30 puts the warranty date 30 days after the service date.
        txtgarantia.Value = DateAdd(DateInterval.Day, NumericUpDown1.Value, txtemite.Value)
    End Sub

    Private Sub entregar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
