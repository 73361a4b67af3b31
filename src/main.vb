''' <summary>
''' Main window: on load it stamps today's date, sets the activation menu text, completes the MySQL
''' path, closes the splash, locks or unlocks the system via DeteneryBloquear, builds the title and
''' enables the main buttons. Buttons and menu items then open dialogs or call Seguro with a numeric
''' code, some only after Legaliza passes. The activation menu's text, set by Check_ from Ltrue, is
''' also what its click handler tests to choose between the about box and activation.
''' </summary>
Public Class main
    Private Sub app_previntance()
        ' GetProcessesByName includes this process, so a length above 1 means another copy with
        ' the same product name is running.
        Dim appProcesses() As Process = _
   Process.GetProcessesByName(Application.ProductName)
        If appProcesses.Length > 1 Then
            MsgBox("Ya se está ejecutando una instancia de Sistemas DordaBex - Servicios", MsgBoxStyle.ApplicationModal + MsgBoxStyle.SystemModal + MsgBoxStyle.Information, "Sistemas DordaBex - Servicios")
            Application.Exit()
        End If
        ' Application.Exit returns to the caller, so this second check still runs; End then stops
        ' the process at once.
        If appProcesses.Length > 1 Then
            MessageBox.Show("Ya se está ejecutando una instancia de Gisin3", _
            "Gisin3 - Sistemas DordaBex", MessageBoxButtons.OK, _
            MessageBoxIcon.Exclamation)
            End
        End If
    End Sub

    ''' <summary>
    ''' mnuactivarsoftware_Click compares against the exact text "Acerca de..", so the two strings
    ''' must stay identical.
    ''' </summary>
    Friend Sub Check_()
        If Ltrue = True Then
            mnuactivarSofware.Text = "Acerca de.."
        Else
            mnuactivarSofware.Text = "Activar Programa"
        End If
    End Sub

    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblFecaja.Text = Today.Date
        Me.Refresh()
        Check_()
        ' The path is extended only while it ends in the seven characters "\MySQL\"; for example
        ' "C:\Programas\MySQL\" gets the string ApropiateMysqlVersions returns for it appended.
        If Strings.Right(RutaMysqlS.ToString, 7) = "\MySQL\" Then
            RutaMysqlS.Append(ApropiateMysqlVersions(RutaMysqlS.ToString))
        End If
        splash.Close()
        splash.Dispose()
        ' A passing permission check unlocks; LoclAllSystesms then forces the locked state
        ' regardless, and is applied again at the end of Load.
        If VerificarPermisosdeRutasyRed() = True Then DeteneryBloquear(False) Else DeteneryBloquear(True)
        If LoclAllSystesms = True Then DeteneryBloquear(True)
        Text = SoftName & " Ver.  " & localVert & "  " & Strings.Left(NombreEmpresa.ToString, 70) & ".. Usuario: (" & UsuarioDiario & ").."
        ' The argument goes straight to Enabled, so True enables these controls.
        BloquearCTRL(True)
        Call Acobro()
        ' Only ModoTrabajo 0 gives the "Equipos" label; any other value shows "Trabajos".
        If ModoTrabajo = 0 Then
            btnconsulta.Text = "Consultas"
            btnequipos.Text = "Equipos"
            btnequipos.Image = My.Resources.computer_go
        Else
            btnconsulta.Text = "Consultas"
            btnequipos.Text = "Trabajos"
            btnequipos.Image = My.Resources.application_side_boxes
        End If
        If LoclAllSystesms = True Then DeteneryBloquear(True)
    End Sub
    Public Sub BloquearCTRL(ByVal habilitar As Boolean)
        btncustomers.Enabled = habilitar
        btnequipos.Enabled = habilitar
        btntecnicos.Enabled = habilitar
        btnconsulta.Enabled = habilitar
        BasicaToolStripMenuItem.Enabled = habilitar
    End Sub
    Private Sub btnequipos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnequipos.Click
        If Legaliza() = False Then
            Exit Sub
        End If
        equipos.ShowDialog()
    End Sub

    Private Sub btncustomers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncustomers.Click
        ' The shared form's button1 is hidden before this modal opening.
        clientes.button1.Visible = False
        clientes.ShowDialog()


    End Sub

    Private Sub btntecnicos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntecnicos.Click
        Seguro(5, "")
    End Sub

    Private Sub SalirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click
        End
    End Sub

    Private Sub BaseDeDatosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaseDeDatosToolStripMenuItem.Click
        Seguro(3, "")
    End Sub

    Private Sub UsuariosYPermisosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsuariosYPermisosToolStripMenuItem.Click
        Seguro(2, "")
    End Sub

    Private Sub BasicaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BasicaToolStripMenuItem.Click
        Seguro(1, "")
    End Sub

    Private Sub mnuactivarsoftware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuactivarSofware.Click
        If mnuactivarSofware.Text = "Acerca de.." Then
            about.ShowDialog()
        Else
            ' When Working_Local returns False, the activation dialog is not opened.
            If Working_Local() = False Then
                MsgBox("¡Este programa debe Ejecutarse como Administrador!", MsgBoxStyle.Exclamation, "Permisos denegados ")
                Exit Sub
            End If
            RperoMain.ShowDialog()
        End If
    End Sub

    Private Sub AyudaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AyudaToolStripMenuItem1.Click
        Try
            ' Any exception from opening the manual is caught and replaced by the fallback
            ' message.
            Process.Start("http://www.ayuda-tecnica.example/descarga/manual_servicio_tecnico.pdf")
        Catch ex As Exception
            MsgBox("¡Visite la pagina web www.ayuda-tecnica.example o verifique el cd de instalación!", MsgBoxStyle.Information, "Ayuda no encontrada")
        End Try
    End Sub

    Private Sub CopiaDeSeguridadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiaDeSeguridadToolStripMenuItem.Click
        Seguro(8, "Copia de Seguridad")
        ' The backup dialog opens only if HRespA is True once Seguro returns.
        If HRespA = False Then Exit Sub
        backup.ShowDialog()
       
    End Sub
    Private Sub btnconsulta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnconsulta.Click
        ' Unlike the other dialogs, BuscaEquipos opens modeless with Show, after its label, button
        ' and focus are set.
        BuscaEquipos.lblllamada.Text = "General"
        BuscaEquipos.Button2.Enabled = True
        BuscaEquipos.TextBox1.Focus()
        BuscaEquipos.Show()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Reuses the exit menu handler, so this button ends the process with End.
        SalirToolStripMenuItem.PerformClick()
    End Sub

    Private Sub FuncionesAvanzadasDeBaseDeDatosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncionesAvanzadasDeBaseDeDatosToolStripMenuItem.Click
        ' Seguro(14) is reached only when Legaliza returns True.
        If Legaliza() = True Then Seguro(14, "")
    End Sub
End Class
