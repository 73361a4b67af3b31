''' <summary>
''' Makes a backup of DBGlobal now, lists the backup files of RutaBackup (newest first) and
''' restores the chosen one with the mysql client, then restarts the company.
''' </summary>
Public Class backup
    Private Sub backup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblruta.Text = "Copias de seguridad en: " & RutaBackup.ToString
        ListarCopias()
    End Sub

    Private Sub ListarCopias()
        lstcopias.Items.Clear()
        Try
            For Each copia As String In My.Computer.FileSystem.GetFiles(RutaBackup.ToString, FileIO.SearchOption.SearchTopLevelOnly, "*.sql").OrderByDescending(Function(f) IO.File.GetLastWriteTime(f))
                lstcopias.Items.Add(IO.Path.GetFileName(copia))
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnrespaldar_Click(sender As Object, e As EventArgs) Handles btnrespaldar.Click
        Me.Cursor = Cursors.WaitCursor
        Dim hecho As Boolean = MakeAccionBackup("", DBGlobal, RifEmpresa.ToString)
        Me.Cursor = Cursors.Default
        ListarCopias()
        If hecho Then
            MsgBox("¡Copia de Seguridad realizada satisfactoriamente!", MsgBoxStyle.Information, "Copia de Seguridad")
        Else
            MsgBox("¡No se pudo realizar la Copia de Seguridad!, verifique la ruta de respaldo y la de MySql", MsgBoxStyle.Exclamation, "Copia de Seguridad")
        End If
    End Sub

    Private Sub btnrestaurar_Click(sender As Object, e As EventArgs) Handles btnrestaurar.Click
        If lstcopias.SelectedIndex < 0 Then
            MsgBox("¡Seleccione la copia que desea restaurar!", MsgBoxStyle.Exclamation, "Restaurar Copia de Seguridad")
            Exit Sub
        End If
        If MsgBox("¡Los datos actuales de " & DBGlobal & " serán reemplazados por la copia " & lstcopias.Text & "!" & vbNewLine & "¿Desea continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Restaurar Copia de Seguridad") = MsgBoxResult.No Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim hecho As Boolean = HerramientaMysql("mysql", """" & DBGlobal & """", Replace(RutaBackup.ToString, "\", IO.Path.DirectorySeparatorChar) & lstcopias.Text)
        Me.Cursor = Cursors.Default
        If hecho Then
            MsgBox("¡Copia de Seguridad restaurada satisfactoriamente!", MsgBoxStyle.Information, "Restaurar Copia de Seguridad")
            ReinicioEmpresa()
        Else
            MsgBox("¡No se pudo restaurar la Copia de Seguridad!", MsgBoxStyle.Exclamation, "Restaurar Copia de Seguridad")
        End If
    End Sub

    Private Sub btnsalir_Click(sender As Object, e As EventArgs) Handles btnsalir.Click
        Me.Close()
    End Sub
End Class
