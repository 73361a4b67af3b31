Imports CovOlcTxc22
''' <summary>
''' Support form for one company. Panel2 checks the company's licence data first. Panel1 then lists
''' support and error codes and explains the one the user picks. It can also carry out the action
''' for that code.
''' </summary>
Public Class soporteDordaBex
    ''' <summary>
    ''' Disposes the form while it is closing. Several action paths also call Close and Dispose
    ''' themselves, so disposal can be reached from more than one place.
    ''' </summary>
    Private Sub soporteDordaBex_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Clears both description labels so no old text shows until a code is selected.
    ''' </summary>
    Private Sub soporteDordaBex_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblerror.Text = ""
        lblsolución.Text = ""
    End Sub

    ''' <summary>
    ''' Shows Panel1 at the form's top-left corner and rebuilds the list from scratch. Every entry
    ''' starts with a three-character code that the handlers cut off with Left(text, 3). Any change
    ''' to an entry's text must keep that prefix and the matching branches in FindSolutions and
    ''' Solutionar in step.
    ''' </summary>
    Friend Sub Cargar()
        Panel1.Enabled = True
        Panel1.Left = 0
        Panel1.Top = 0
        Panel1.Visible = True
        cmblist1.Items.Clear()
        cmblist1.Items.Add("10C. Resetear Claves de Acceso")
        cmblist1.Items.Add("10D. Base de Datos con Problemas al Actualizar")
        cmblist1.Items.Add("E00. Error del Servicio de Datos MySql")
        cmblist1.Items.Add("E01. Error de conexión de Base de Datos MySql")
        cmblist1.Items.Add("E02. Error de Claves para configurar MySql")
        cmblist1.Items.Add("E03. Error de Acceso a Base de Datos MySql")
        cmblist1.Items.Add("E04. Error desconocido en servidor de Datos MySql")
        ' The two advanced entries are listed only when Quien_Es is exactly "soporte". Other users
        ' see only the reset, repair and MySql error codes.
        If Quien_Es = "soporte" Then
            cmblist1.Items.Add("50B. Quitar/Eliminar Activación de este Equipo")
            cmblist1.Items.Add("50C. Crear un Control de Cobro")


        End If
    End Sub

    ''' <summary>
    ''' Disables the action button first. A code that matches no branch, such as an empty selection,
    ''' therefore leaves the button disabled and the labels unchanged. Each matching branch fills
    ''' both labels and exits.
    ''' </summary>
    Private Sub FindSolutions(ecod As String)
        btntroble.Enabled = False
        If ecod = "10C" Then
            lblerror.Text = "Soporte: Reiniciar todas las contraseñas a '0000' y con el atributo 'Acceso Total'"
            lblsolución.Text = "Si ejecuta esta función todos los usuarios tendran 'Acceso Total' ..."
            btntroble.Enabled = True
            btntroble.Text = "Ejecutar Soporte"
            btntroble.Focus()
            Exit Sub
        End If
        If ecod = "10D" Then
            lblerror.Text = "Soporte: Base de Datos con problemas luego de realizar la actualización, sucede si hubieron conflictos al iniciar la actualización"
            lblsolución.Text = "1. Asegurese de tener una Copia de Seguridad 2. Ejecute la Reparación. Esto llevara la base de Datos a la Versión 127"

            btntroble.Enabled = True
            btntroble.Text = "Reparar Problema"
            btntroble.Focus()
            Exit Sub
        End If

        If ecod = "50A" Then
            lblerror.Text = "Avanzado: Cambiar la activación existente en este equipo, util cuando desea cambiar los datos de la empresa"
            lblsolución.Text = "Advertencia: Si ejecuta esta función se reescribiran todas las activaciones de todas las empresas en este equipo"
            btntroble.Enabled = True
            btntroble.Text = "Ejecutar Avanzado"
            btntroble.Focus()
            Exit Sub
        End If

        If ecod = "50B" Then
            lblerror.Text = "Avanzado: Esta función permite eliminar todas las activaciones existentes en este equipo"
            lblsolución.Text = "Advertencia: Si ejecuta esta función se perderán todas las activaciones de todas las empresas en este equipo"
            btntroble.Enabled = True
            btntroble.Text = "Ejecutar Avanzado"
            btntroble.Focus()
            Exit Sub
        End If
        If ecod = "50C" Then
            lblerror.Text = "Avanzado: Crear un control de Cobro, función de Seguridad para bloquear el sistema a una fecha determinada sino se cumple cierta condición"
            lblsolución.Text = "Advertencia: Si no toma nota de la clave de desbloqueo, se perdera toda la información en este equipo."
            btntroble.Enabled = True
            btntroble.Text = "Ejecutar Avanzado"
            btntroble.Focus()
            Exit Sub
        End If

        ' The E-codes only explain a MySql problem. The button stays disabled and reads "Sin
        ' Acciones", so Solutionar is never reached for them through the button.
        If ecod = "E00" Then
            lblerror.Text = "Error:  Del Servicio de Datos MySql, No esta Instalado el Servidor MySql en el equipo determinado, o el servicio esta finalizado"
            lblsolución.Text = "Recomendaciones: Instale MySql, o asegurese de que el servicio este ejecutandose en el servidor especificado o direccione a otro Servidor valido"
            btntroble.Enabled = False
            btntroble.Text = "Sin Acciones"
            Exit Sub
        End If


        If ecod = "E01" Then
            lblerror.Text = "Error:  De conexión de Base de Datos MySql, No se puede conectar a ala Base de Datos especificada"
            lblsolución.Text = "Recomendaciones: Verifique que existala base de datos y que tenga acceso mediande los puertos TCP, verifique antivirus y firewalls"
            btntroble.Enabled = False
            btntroble.Text = "Sin Acciones"
            Exit Sub
        End If

        If ecod = "E02" Then
            lblerror.Text = "Error:  con Acceso al Servidor MySql Server con clave incorrecta"
            lblsolución.Text = "Recomendaciones: Reconfigurar MySql utilizando el asistente, para restaurar el Servicio y colocar la clave valida"
            btntroble.Enabled = False
            btntroble.Text = "Sin Acciones"
            Exit Sub
        End If

        If ecod = "E03" Then
            lblerror.Text = "Error:  De Acceso a Base de Datos MySql, la base de datos a conectarse no existe dentro del servidor especificado"
            lblsolución.Text = "Recomendaciones: Asegurese de que exista la base de Datos en el Servidor, reconfigure los Datos del Servidor a una base de Datos valida."
            btntroble.Enabled = False
            btntroble.Text = "Sin Acciones"
            Exit Sub
        End If

        If ecod = "E04" Then
            lblerror.Text = "Error:  Desconocido en servidor de Datos MySql "
            lblsolución.Text = "Recomendaciones: Realizar copia de seguridad, desinstalar MySql y volver a Instalar"
            btntroble.Enabled = False
            btntroble.Text = "Sin Acciones"
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Runs the action for the code passed in. Every destructive branch first asks for confirmation
    ''' and exits on No. Codes without a branch fall through and do nothing.
    ''' </summary>
    Private Function Solutionar(ecod As String) As Boolean
        If ecod = "10C" Then
            MsgBox("¡Se ha recibido una solicitud Maestra de Password!", vbCritical, "Maestro de Password")
            ' MsgBox returns a MsgBoxResult, which is stored in a Short and compared with vbNo.
            Dim comodin As Short = MsgBox("¿Desea continuar con el proceso?", vbQuestion + vbYesNo, "Master Password")
            If comodin = vbNo Then
                Exit Function
            End If

            ' Sets every user's password and permissions in one statement. Rows whose permisos is
            ' 'soporte' are excluded, so support accounts keep their own password and rights. The
            ' form is reset and closed only when CrearVarios reports success.
            If CrearVarios("UPDATE usuarios SET password ='%ãøS4', permisos = 'acceso total' where permisos <>'soporte';", 0) Then
                MsgBox("¡Cambio realizado Satisfactoriamente!", vbInformation, "Cambio Realizado en Cliente")
                ReinicioEmpresa()
                Me.Close()
                Me.Dispose()
            Else
                MsgBox("¡Cambio No Realizado!", vbExclamation, "Cambio No Realizado")
            End If


        End If

        If ecod = "10D" Then
            Dim doit = MsgBox("¿Esta seguro que desea Iniciar la Reparación (Atrasada) de la Base de Datos?", vbQuestion + vbYesNo, "Atrasar Versión Base de Datos")
            If doit = vbNo Then Exit Function
            ' Writes a fixed version value into the fijos table. A confirmation is shown only on
            ' success. Failure ends the function silently.
            If CrearVarios("UPDATE fijos SET hdbmysqlversion ='132';", 0) Then MsgBox("Reparación realizada Satisfactoriamente", vbInformation, "Corregido")
            Exit Function
        End If


        If ecod = "50A" Then
            Exit Function
        End If

        If ecod = "50B" Then
            Dim comodin As Short = MsgBox("¡Esta función elimina todas las activaciones de este equipo!" & vbCrLf & "¿Desea continuar con la Eliminación?", vbQuestion + vbYesNo, "Quitar Activación de Equipo")
            If comodin = vbNo Then Exit Function
            ' Removing activations requires Working_Local to be True. Otherwise the user is told
            ' to run as administrator and nothing changes.
            If Working_Local = False Then
                MsgBox("¡Este programa debe Ejecutarse como Administrador!", vbExclamation, "Permisos denegados")
                Exit Function
            End If
            ' HRespA is cleared before Seguro so a True left from an earlier call cannot let this
            ' removal through. The removal continues only if HRespA is True after Seguro returns.
            HRespA = False
            Seguro(12, "Eliminar Activación de Producto " & rifempresa.ToString)
            If HRespA = False Then
                Exit Function
            End If

            Dim YaHere As New VworkinitENK
            ' Val("1") and Val("0") give 1 and 0, so the call receives "2", 1 and 0.
            YaHere.Kim_ProfileAfter("2", CInt(Val("1")), CInt(Val("0")))
            Me.Close()
            Me.Dispose()
            Me.Close()
            Me.Dispose()
            Exit Function

        End If


        If ecod = "50C" Then
            Dim comodin As Short = MsgBox("¿Crear un control de cobro?", vbYesNo + vbCritical, "Control de cobro")
            If comodin = vbNo Then Exit Function
            ' This form is closed and disposed before ccobro is opened. The ccobro dialog gets
            ' today's date in date1 and is then shown modally.
            Me.Close()
            Me.Dispose()
            ccobro.date1.Text = Today.Date
            ccobro.ShowDialog()
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' Entry step before Cargar. Shows Panel2 and copies the company identifier into Label2 and
    ''' txtcase. Focus moves to btninter so Enter submits the check.
    ''' </summary>
    Friend Sub Valida()
        Panel2.Enabled = True
        Panel2.Left = 0
        Panel2.Top = 0
        Panel2.Visible = True

        Label2.Text = rifempresa.ToString

        txtcase.Text = Label2.Text
        btninter.Focus()
    End Sub
    ''' <summary>
    ''' Counts failed licence checks on this form instance.
    ''' </summary>
    Private chupi As Short
    Private Sub btninter_Click(sender As Object, e As EventArgs) Handles btninter.Click
        ' On success Panel2 is hidden and Cargar shows the code list. On failure the count goes up
        ' and the form closes. The support message appears only when the count reaches exactly 4,
        ' which requires the same instance to be shown again after earlier failures.
        If valgo() Then
            Panel2.Enabled = False
            Panel2.Visible = False
            Cargar()
        Else
            chupi += 1
            If chupi = 4 Then
                MsgBox("¡Comuniquese con Sistemas DordaBex, para obtener soporte!", vbInformation, "Datos incorrectos de Licenciamiento")
            End If

            Me.Close()
            Me.Dispose()
        End If
    End Sub


    ''' <summary>
    ''' Normalises rifempresa before validating it. Dashes are removed, surrounding spaces are
    ''' trimmed and the result is upper-cased. For example, " j-123-4 " becomes "J1234".
    ''' </summary>
    Private Function valgo() As Boolean
        If ValidarDatosACTs(Trim(Replace(rifempresa.ToString, "-", "")).ToUpper) Then Return True

        Return False

    End Function

    Private Sub btntroble_Click(sender As Object, e As EventArgs) Handles btntroble.Click
        ' The first three characters of the combo text pick the action. For "10D. Base de Datos…"
        ' that is "10D".
        Solutionar(Microsoft.VisualBasic.Left(cmblist1.Text, 3))
    End Sub

    Private Sub cmblist1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmblist1.SelectedIndexChanged
        ' Rebuilds the description and button state on each selection change, using the same
        ' three-character code that the button later passes to Solutionar.
        FindSolutions(Microsoft.VisualBasic.Left(cmblist1.Text, 3))
    End Sub
End Class
