''' <summary>
''' Provides a maintenance form for the company database: rebuilding it, optimizing it, opening a
''' backup dialog, and wiping whole tables or one year of records together with the matching data
''' files under RutaMain plus Empfolder. Each handler first asks for confirmation in a Yes/No box.
''' It then calls the shared routines CrearVarios, CrearDBase and Optimizar_Base, and their Boolean
''' results decide which later steps run and which message appears. File cleanup goes through
''' borrar, which removes every top-level match, or EBorrar, which removes only matches last
''' modified in a given year. Timer1 and Pb1 share timetick as a progress step count, and fallos
''' gathers failures from PARAMETROS and EBorrar.
''' </summary>
Public Class avanced

    ''' <summary>
    ''' Progress step shown in Pb1; each action resets it to 0 and Timer1_Tick advances it by one
    ''' per tick.
    ''' </summary>
    Dim timetick As Integer
    ''' <summary>
    ''' Running failure count raised by PARAMETROS and EBorrar; nothing in this class resets it, so
    ''' it keeps growing across calls.
    ''' </summary>
    Dim fallos As Integer

    Private Sub SalirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.SendToBack()
        Dim cc As Short
        cc = MsgBox("¿Confirme la creación nueva de Base de Datos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Eliminar Base de Datos")
        If cc = vbNo Then Exit Sub
        ' Restart the progress bar before Timer1 begins ticking.
        timetick = 0
        Pb1.Value = 0
        Timer1.Enabled = True
        ' The Boolean from CrearDBase picks the branch: success reloads the company through
        ' ReinicioEmpresa, while failure runs End, which terminates the whole application rather
        ' than just this form.
        If CrearDBase(DBGlobal, 0) Then
            MsgBox("¡Base de Datos Creada Satisfactoriamente!", MsgBoxStyle.Information, "Base de Datos Creada")
            ReinicioEmpresa()
        Else
            MsgBox("¡No se ha podido Crear la Base de Datos, Error de Datos de Seguridad!", MsgBoxStyle.Exclamation,
            "Error al ejecutar Orden")
            End
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        MsgBox("¡Este proceso eliminará la Base de Datos, Asegurese de haber realizado copias de seguridad antes de Ejecutar esta Orden", MsgBoxStyle.Critical, "Iniciar Base de Datos")

        Dim cc As Short
        cc = MsgBox("¿Desea Eliminar la Base de Datos Actual " & DBGlobal & "? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar Base de Datos")
        If cc = vbNo Then Exit Sub
        timetick = 0
        Pb1.Value = 0

        ' All further work is left to Seguro, called with 13 and an empty string; this handler
        ' itself only confirms and resets the bar.
        Seguro(13, "")

        Me.SendToBack()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        timetick = 0
        Pb1.Value = 0
        ' ShowDialog blocks until the backup form closes, so the bar stays at 0 in the meantime.
        backup.ShowDialog()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Ticks 1 through 9 set Pb1 to 1 through 9, and the tenth tick fills the bar to Maximum
        ' and stops the timer. Pb1.Maximum must therefore be at least 9 for these values to stay
        ' in range.
        If timetick >= 9 Then
            timetick = 0
            Timer1.Enabled = False
            Pb1.Value = Pb1.Maximum
            Exit Sub
        End If
        timetick = timetick + 1
        Pb1.Value = timetick
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        timetick = 0
        Pb1.Value = 0
        Timer1.Enabled = True
        ' Only the Boolean returned by Optimizar_Base decides which message is shown.
        If Optimizar_Base(DBGlobal, 1) Then
            MsgBox("Bases de Datos Revisadas y reparadas", MsgBoxStyle.Information, "Proceso Satisfactorio")
        Else
            MsgBox("¡Proceso no ejecutado!", MsgBoxStyle.Exclamation, "Error en proceso")
        End If
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

        Dim cc As Short
        cc = MsgBox("¿Seguro que desea Eliminar Todos los Equipos y Ordenes Registradas?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Eliminar los Equipos y Ordenes")
        If cc = vbNo Then Exit Sub

        ' Ordenes is cleared only after equipos succeeds. The ordenes result is not checked, so
        ' the success message depends on the first statement alone.
        If CrearVarios("delete from equipos;", 0) Then
            CrearVarios("delete from ordenes;", 0)
            MsgBox("¡Eliminado Satisfactoriamente!", MsgBoxStyle.Information, "Corregido")
        End If
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        Dim cc As Short
        cc = MsgBox("¿Seguro que desea Eliminar todos los Modelos, Marcas y Tipos de Equipo?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Avanzado de Base de Datos")
        If cc = vbNo Then Exit Sub

        ' Tipos gates the other two deletes; the results for marcas and modelos are ignored.
        If CrearVarios("delete from tipos;", 0) Then
            CrearVarios("delete from marcas;", 0)
            CrearVarios("delete from modelos;", 0)
            MsgBox("¡Eliminado Satisfactoriamente!", MsgBoxStyle.Information, "Corregido")
        End If

    End Sub

    ''' <summary>
    ''' Deletes top-level files matching the pattern. A missing folder counts as nothing to delete.
    ''' The first other exception stops the loop, leaving the remaining files; it is shown and
    ''' False is returned.
    ''' </summary>
    Function borrar(ByVal diral As String, ByVal ext As String) As Boolean
        Try
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(
            diral, FileIO.SearchOption.SearchTopLevelOnly, ext)
                My.Computer.FileSystem.DeleteFile(foundFile)
            Next
            ' Also reached when the folder holds no match, so True means nothing was left
            ' undeleted, not that anything was removed.
            Return True
        Catch ex As IO.DirectoryNotFoundException
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error al eliminar archivos")
            Return False
        End Try
    End Function


    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click

        Dim cc As Short
        cc = MsgBox("¿Seguro que desea Eliminar todos los Clientes?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Avanzado de Base de Datos")
        If cc = vbNo Then Exit Sub

        If CrearVarios("delete from clientes;", 0) Then
            MsgBox("¡Eliminado Satisfactoriamente!", MsgBoxStyle.Information, "Corregido")
        End If

    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs)

        Dim cc As Short
        cc = MsgBox("¿Seguro que desea Eliminar todos los Proveedores?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Avanzado de Base de Datos")
        If cc = vbNo Then Exit Sub

        If CrearVarios("delete from proveedores;", 0) Then
            ' The borrar result is ignored, so the success message appears even if file deletion
            ' stopped early.
            borrar(RutaMain.ToString + Empfolder + "Cuentas\", "*.shc")
            MsgBox("¡Eliminado Satisfactoriamente!", MsgBoxStyle.Information, "Corregido")
        End If

    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs)

        Dim cc As Short
        cc = MsgBox("¿Seguro que desea Eliminar todas las ventas y compras realizadas?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Avanzado de Base de Datos")
        If cc = vbNo Then Exit Sub

        ' The year folders under Ventas are removed before any table delete, whether or not the
        ' deletes below succeed.
        delete_folder()

        ' Ventas gates everything after it, and lista_compras gates the nested file and table
        ' cleanup. The results of the later statements are ignored, and the final message depends
        ' only on the ventas delete.
        If CrearVarios("delete from ventas;", 0) Then
            borrar(RutaMain.ToString + Empfolder + "Ventas\", "*.low")

            If CrearVarios("delete from lista_compras;", 0) Then
                borrar(RutaMain.ToString + Empfolder + "Servicios\", "*.dat")
                CrearVarios("delete from lbcompras;", 0)
                CrearVarios("delete from lista_gastos;", 0)
                CrearVarios("delete from traslado;", 0)
                CrearVarios("delete from apartados;", 0)
                CrearVarios("delete from vendido_vende;", 0)
                CrearVarios("delete from pedidos;", 0)
                CrearVarios("delete from Listadopedidos;", 0)
                ' Sets each of the seventeen corre columns in fijos back to '0'.
                CrearVarios("UPDATE fijos SET corre1 ='0', corre2 ='0', corre3 ='0', corre4 ='0', corre5 ='0', corre6 ='0', corre7 ='0', corre8 ='0', corre9 ='0', corre10 ='0', corre11 ='0', corre12 ='0', corre13 ='0', corre14 ='0', corre15 ='0', corre16 ='0', corre17 ='0';", 0)
                borrar(RutaMain.ToString + Empfolder + "Data\inh\", "*.d3x")
                borrar(RutaMain.ToString + Empfolder + "Servicios\cde\", "*.src")
            End If

            MsgBox("¡Eliminado Satisfactoriamente!", MsgBoxStyle.Information, "Corregido")
        End If

    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs)

        Dim cc As Short
        cc = MsgBox("¿Seguro que desea Eliminar todos los reportes?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Avanzado de Base de Datos")
        If cc = vbNo Then Exit Sub

        ' Borrar also returns True for a missing folder, so this message can appear when there was
        ' nothing to delete.
        If borrar(RutaMain.ToString + Empfolder + "Data\", "*.res") Then
            MsgBox("¡Eliminado Satisfactoriamente!", MsgBoxStyle.Information, "Corregido")
        End If

    End Sub

    Public Sub delete_folder()
        Dim anioActual, anio As Integer
        anioActual = Today.Year
        ' Each year from 2008 through the current one is tried, so a current year N gives N − 2007
        ' folders. A failure for one year, such as a missing folder, is swallowed so the loop
        ' continues.
        For anio = 2008 To anioActual
            Try
                My.Computer.FileSystem.DeleteDirectory(RutaMain.ToString + Empfolder + "Ventas\" & anio, FileIO.DeleteDirectoryOption.DeleteAllContents)
            Catch ex1 As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' categoria picks a category from 1 to 7; any other value only toggles Timer1. fechaA is
    ''' normalized with Val, so "abc" becomes "0".
    ''' </summary>
    Private Sub PARAMETROS(categoria As String, fechaA As String)
        'FechaA   = -----YEAR
        fechaA = Val(fechaA).ToString()
        Timer1.Enabled = True
        ' Every branch filters rows by comparing the date text from its seventh character onward
        ' with fechaA; for a stored value like 15/03/2020 that text is 2020. A failed gating
        ' delete adds one to fallos and skips the file cleanup tied to it.
        If Val(categoria) = 1 Then
            If CrearVarios("delete from ventas where substring(fdate,7,11)='" & fechaA & "';", 0) Then
                EBorrar(RutaMain.ToString + Empfolder + "Ventas\", "*.low", fechaA)
                Try
                    ' After the matching .low files are removed, the whole Ventas\<year> folder is
                    ' removed too; any error here is ignored and not counted.
                    My.Computer.FileSystem.DeleteDirectory(RutaMain.ToString + Empfolder + "Ventas\" & fechaA, FileIO.DeleteDirectoryOption.DeleteAllContents)

                Catch ex1 As Exception
                End Try
            Else
                fallos = fallos + 1
            End If
        ElseIf Val(categoria) = 2 Then
            If CrearVarios("delete from lbcompras where substring(lbfecha,7,11)='" & fechaA & "';", 0) Then
                ' Lista_compras is deleted only after lbcompras succeeds, and a failure of this
                ' second delete is not counted in fallos.
                If CrearVarios("delete from lista_compras where substring(buy_fecha,7,11)='" & fechaA & "';", 0) Then
                    EBorrar(RutaMain.ToString + Empfolder + "Servicios\", "*.dat", fechaA)
                End If
            Else
                fallos = fallos + 1
            End If
        ElseIf Val(categoria) = 3 Then
            If CrearVarios("delete from lista_gastos where substring(gfecha,7,11)='" & fechaA & "';", 0) Then
                EBorrar(RutaMain.ToString + Empfolder + "Ventas\", "*.dat", fechaA)
                ' Category 3 also clears lbcompras for the year and counts that failure separately
                ' from the lista_gastos one.
                If CrearVarios("delete from lbcompras where substring(lbfecha,7,11)='" & fechaA & "';", 0) = False Then
                    fallos = fallos + 1
                End If
            Else
                fallos = fallos + 1
            End If
        ElseIf Val(categoria) = 4 Then
            ' Category 4 touches only files, so its failures are counted only inside EBorrar.
            EBorrar(RutaMain.ToString + Empfolder + "Data\", "*.res", fechaA)
            EBorrar(RutaMain.ToString + Empfolder + "Cuentas\", "*.log", fechaA)
            EBorrar(RutaMain.ToString + Empfolder + "Cuentas\", "*.Ss1", fechaA)
        ElseIf Val(categoria) = 5 Then
            If CrearVarios("delete from vendido_vende where substring(vfecha1,7,11)='" & fechaA & "';", 0) = False Then
                fallos = fallos + 1
            End If
        ElseIf Val(categoria) = 6 Then
            EBorrar(RutaMain.ToString + Empfolder + "Servicios\cde\", "*.prc", fechaA)
        ElseIf Val(categoria) = 7 Then
            If CrearVarios("delete from traslados where substring(tras_fecha,7,11)='" & fechaA & "';", 0) = False Then
                fallos = fallos + 1
            Else
                EBorrar(RutaMain.ToString + Empfolder + "Cuentas\Ar", "*.dat", fechaA)
            End If
        End If
        ' The timer is switched off on every path before returning.
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Deletes top-level files whose last-modified year equals lbfecha. A missing folder counts as
    ''' nothing to delete; any other failure is shown and counted in fallos.
    ''' </summary>
    Sub EBorrar(ByVal diral As String, ByVal ext As String, lbfecha As String)
        Try
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(
            diral, FileIO.SearchOption.SearchTopLevelOnly, ext)

                ' The String year is converted for a numeric comparison, so "2020" matches a file
                ' whose last write fell in 2020.
                If FileSystem.FileDateTime(foundFile).Year = lbfecha Then
                    My.Computer.FileSystem.DeleteFile(foundFile)
                End If

            Next
        Catch ex As IO.DirectoryNotFoundException
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error al eliminar archivos")
            ' As in borrar, the first error stops the loop, but the caller gets no result back;
            ' only fallos records the failure.
            fallos = fallos + 1
        End Try
    End Sub

End Class
